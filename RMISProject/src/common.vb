' Holds the client's session-wide state and helpers: connection settings for the current node,
' per-module rights strings, logging flags, and routines for logging, file I/O, ending a session
' and saving an ad-hoc node to the database. getConfig loads the logging flag, precision and
' special-list flag, and getStatus fills the G_ rights strings that set_Right and Check_Right
' read. Session code fills the connection fields, LogGen writes traffic as hex when logging is on,
' and EndSession closes the shared port and returns the main window to its off-line look.
' MachineId reads disk and processor identifiers through WMI, and ROCCommon keeps shared ROC
' addressing and archive state.
Imports CommonLib.CommonLib
Imports RMISConstant
Public Class common
    ''' <summary>
    ''' The session's port, RMISMain.objComm, under the bare name the session forms use.
    ''' </summary>
    Public Shared ReadOnly Property objComm() As MSCommLib.MSComm
        Get
            Return RMISMain.objComm
        End Get
    End Property
    ''' <summary>
    ''' Cleared by EndSession whenever a session window closes.
    ''' </summary>
    Public Shared connected As Boolean = False
    ''' <summary>
    ''' Copied as the delaytime of any node that save_node stores.
    ''' </summary>
    Public Shared wait_time As Double = 500
    ''' <summary>
    ''' Gates LogGen; getConfig sets it from the config row, or to True when that table has no rows.
    ''' </summary>
    Public Shared Log_Create As Boolean = False
    ''' <summary>
    ''' The log sits in the executable's folder, so every session appends to the same file.
    ''' </summary>
    Public Shared LOG_FILENAME As String = Application.StartupPath + "\log.txt"
    ''' <summary>
    ''' save_node only offers to store a node when this holds 999999.
    ''' </summary>
    Public Shared NodeId As Integer
    Public Shared NodeName As String
    Public Shared NodeLevel As Integer
    Public Shared CommNo As String
    Public Shared Protocol As String
    Public Shared Product As String
    Public Shared Phone_No As String
    ''' <summary>
    ''' Comma-separated settings such as "9600,N,8,1", which save_node splits into baud rate,
    ''' parity, data bits and stop bits.
    ''' </summary>
    Public Shared CommSettings As String
    Public Shared CommType As String
    ''' <summary>
    ''' save_node treats "Bristol" one way and every other make the ROC way.
    ''' </summary>
    Public Shared Product_make As String
    Public Shared Node As TreeNode
    Public Shared Precision As Integer
    Public Shared ischild As Boolean = False
    Public Shared DTSpecial As DataTable
    Public Shared DTLstStrm1R As DataTable
    Public Shared DTLstStrm1B As DataTable
    Public Shared DTLstStrm2R As DataTable
    Public Shared DTLstStrm2B As DataTable
    Public Shared DTLstStrm3R As DataTable
    Public Shared DTLstStrm3B As DataTable
    Public Shared DTLstStrm4R As DataTable
    Public Shared DTLstStrm4B As DataTable
    Public Shared DTconnlog As DataTable
    Public Shared retry As Integer
    Public Shared Con_Modem As Boolean
    Public Shared Modem_string As String
    ''' <summary>
    ''' Picks the hang-up path in EndSession: modem escape and hang-up, or just closing the port.
    ''' </summary>
    Public Shared modem As Boolean
    Public Shared LoadAgain As Boolean = False
    Public Shared to_be_disconn As Boolean
    ''' <summary>
    ''' Rights strings for each module, filled by getStatus and read digit by digit through
    ''' Check_Right.
    ''' </summary>
    Public Shared G_NodeStatus As String
    Public Shared G_UserStatus As String
    Public Shared G_ArchiveStatus As String
    Public Shared G_AuditStatus As String
    Public Shared G_MeterStatus As String
    Public Shared G_GCStatus As String
    Public Shared G_PIDStatus As String
    Public Shared G_IOStatus As String
    Public Shared G_AlarmStatus As String
    Public Shared G_Curve As String
    Public Shared G_Keypad As String
    Public Shared G_Aga10 As String
    Public Shared G_Constant As String
    Public Shared G_ListStatus As String
    Public Shared G_SignalStatus As String
    Public Shared G_SMSStatus As String
    ''' <summary>
    ''' When True, set_Right leaves the New and User Master items enabled whatever the rights
    ''' strings say.
    ''' </summary>
    Public Shared G_IsAdmin As Boolean
    Public Shared G_StreamSelection As Boolean
    ''' <summary>
    ''' Set by getConfig from the specLst column only when a config row exists; otherwise it keeps
    ''' its last value.
    ''' </summary>
    Public Shared IsSpecLSt As Boolean
    ''' <summary>
    ''' Stores one row per caught exception with form name, function name and the caller's time;
    ''' only the message is kept, not the stack trace, and the key is passed as 0 to
    ''' DAL.MakeInsertQuery.
    ''' </summary>
    Public Shared Sub SystemErrorLog(ByVal e As Exception, ByVal frm_name As String, ByVal fun_name As String, ByVal dt As DateTime)
        Dim tsyserror As New tSystemErrorLog
        tsyserror.pk_systemeror_id = 0
        tsyserror.form_name = frm_name
        tsyserror.fun_name = fun_name
        tsyserror.logdt = dt
        tsyserror.errordetail = e.Message
        DAL.MakeInsertQuery(Constants.TBLSYSTEMERRORLOG, tsyserror.ToArray, tsyserror.FieldName)
    End Sub
    ''' <summary>
    ''' Appends one entry to LOG_FILENAME through the Scripting.FileSystemObject COM object, opening
    ''' and closing the file on every call.
    ''' </summary>
    Public Shared Function Write_Log(ByVal str_log As String)
        Dim fs, objfile
        fs = CreateObject("Scripting.FileSystemObject")
        ' An existing log is opened for appending; otherwise a new file is created, overwriting
        ' being allowed.
        If fs.fileexists(LOG_FILENAME) = True Then
            objfile = fs.opentextfile(LOG_FILENAME, 8, True)
        Else
            objfile = fs.CreateTextFile(LOG_FILENAME, True)
        End If
        ' writeline adds its own line break, so each entry ends with an extra carriage return
        ' before it.
        objfile.writeline(str_log + Chr(13))
        objfile.Close()
        objfile = Nothing
        fs = Nothing
    End Function
    ''' <summary>
    ''' Writes a header line with the caller's tag and current time, then the whole response as hex
    ''' bytes; does nothing when Log_Create is False, and any error is swallowed so logging never
    ''' stops a poll.
    ''' </summary>
    Public Shared Sub LogGen(ByVal Response As String, Optional ByVal HeadStr As String = "")
        Try
            Dim ResStr As String
            Dim i As Integer
            If Log_Create Then
                ResStr = ""
                Call Write_Log(HeadStr + "-->" + Now.ToString)
                For i = 1 To Len(Response)
                    ' Each character becomes its code in hex plus a space, with no zero padding:
                    ' "AB" gives "41 42 " and Chr(2) gives "2 ".
                    ResStr = ResStr & Hex(Asc(Mid(Response, i, 1))) & " "
                Next
                Write_Log(ResStr)
                ResStr = ""
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' What a session window (frmBSAPMain, frmusBSAPMain, frmmain) does when it is disposed: hangs
    ''' up or closes the port and puts the main window back off-line.
    ''' </summary>
    Public Shared Sub EndSession()
        ' For a modem link the Hayes escape "+++" is sent, then a pause, then "ath" to hang up
        ' before the port is closed; a direct link just closes the port.
        If common.modem Then
            If RMISMain.objComm.PortOpen Then
                RMISMain.objComm.Output = "+++"
                ' Spins until Timer.wait_for_milli_seconds(1500) returns True, giving the modem
                ' quiet time after the escape so it is read as a command.
                Do Until Timer.wait_for_milli_seconds(1500)
                Loop
                RMISMain.objComm.Output = "ath" & vbCr
                RMISMain.objComm.PortOpen = False
            End If
        Else
            If RMISMain.objComm.PortOpen Then
                RMISMain.objComm.PortOpen = False
            End If
        End If
        ' Returns the main window to its off-line look and re-enables the connect items while
        ' disabling Disconnect.
        RMISMain.Text = "Remote Management Information System"
        RMISMain.ToolStripStatusLabel2.Text = ""
        RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
        RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
        RMISMain.ToolStripStatusLabel1.Text = ""
        RMISMain.NewToolStripButton.Enabled = True
        RMISMain.NewToolStripMenuItem.Enabled = True
        RMISMain.OpenToolStripButton.Enabled = True
        RMISMain.OpenToolStripMenuItem.Enabled = True
        RMISMain.DirectConnectToolStripMenuItem.Enabled = True
        RMISMain.ToolStripButton1.Enabled = True
        RMISMain.DiscToolStrip.Enabled = False
        common.connected = False
        ' Runs last, after the toolbar items are re-enabled above, so whatever it sets is not
        ' overwritten by them.
        RMISMain.set_right()
    End Sub
    ''' <summary>
    ''' Offers to store the current ad-hoc connection as a named node, copying shared connection
    ''' fields into a tNode and inserting it with DAL.MakeInsertQuery.
    ''' </summary>
    Public Shared Sub save_node()
        Dim ds, dsmake As DataSet
        Dim node_obj As New tNode
        ' This local shadows the shared NodeName field, so the prompt never changes
        ' common.NodeName.
        Dim NodeName As String
        If NodeId = 999999 Then
            If MsgBox("Do you want to save this node?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
1:              NodeName = InputBox("Enter Node Name", "Node Name")
                ' An empty entry, which InputBox also returns on Cancel, ends the routine with
                ' nothing saved.
                If NodeName = "" Then
                Else
                    ' Single quotes are doubled so a name like O'Neil stays inside the SQL string
                    ' literal.
                    ds = DAL.MakeSelectQuery(Constants.TBLNODE, "node_name='" + Replace(NodeName, "'", "''") + "'", "")
                    If ds Is Nothing Then
                    Else
                        ' A duplicate name shows a message and jumps back to the prompt, repeating
                        ' until a new name, an empty entry, or a Cancel.
                        If ds.Tables(0).Rows.Count > 0 Then
                            NodeName = ""
                            MsgBox("This node name already exists")
                            GoTo 1
                        End If
                        dsmake = DAL.MakeSelectQuery(Constants.TBLMAKE, "Make='" + Replace(Product_make, "'", "''") + "'", "")
                        ' Without a matching make row nothing is inserted and no message is shown.
                        If dsmake.Tables(0).Rows.Count > 0 Then
                            node_obj.node_name = NodeName
                            node_obj.protocol = Protocol
                            node_obj.fk_make_id = CInt(dsmake.Tables(0).Rows(0).Item("pk_make_id"))
                            ' Any make other than "Bristol", including "FCD", takes its product id
                            ' from ROCCommon.RocType.
                            If Product_make = "Bristol" Then
                                node_obj.fk_product_id = BSAPCommon.BristolType
                            Else
                                node_obj.fk_product_id = ROCCommon.RocType
                            End If
                            node_obj.comm_no = "COM" + CommNo
                            node_obj.commsettings = CommSettings
                            node_obj.comm_type = "Direct Comport"
                            If Product_make = "Bristol" Then
                                node_obj.slaveaddress = CInt(BSAPCommon.slaveaddress)
                                node_obj.deviceaddress = 0
                                node_obj.devicegroup = 0
                                node_obj.sourceaddress = 0
                                node_obj.sourcegroup = 0
                            Else
                                node_obj.slaveaddress = 0
                                node_obj.deviceaddress = ROCCommon.ROCDAddress
                                node_obj.devicegroup = ROCCommon.ROCDGroup
                                node_obj.sourceaddress = ROCCommon.ROCSAddress
                                node_obj.sourcegroup = ROCCommon.ROCSGroup
                            End If
                            Dim s As String
                            Dim i As Integer
                            Dim temp As String
                            ' Walks CommSettings field by field: "9600,N,8,1" gives baudrate
                            ' "9600", parity "None", databits "8" and the remainder "1" as
                            ' stopbits.
                            temp = CommSettings
                            i = InStr(temp, ",")
                            s = Mid(temp, 1, i - 1)
                            node_obj.baudrate = s
                            temp = Mid(temp, i + 1)
                            i = InStr(temp, ",")
                            s = Mid(temp, 1, i - 1)
                            ' Only N, E and O are mapped; any other letter leaves parity at the
                            ' tNode default.
                            If s = "N" Then
                                node_obj.parity = "None"
                            ElseIf s = "E" Then
                                node_obj.parity = "Even"
                            ElseIf s = "O" Then
                                node_obj.parity = "Odd"
                            End If
                            temp = Mid(temp, i + 1)
                            i = InStr(temp, ",")
                            s = Mid(temp, 1, i - 1)
                            node_obj.databits = s
                            temp = Mid(temp, i + 1)
                            node_obj.stopbits = temp
                            node_obj.phone_no = Phone_No
                            node_obj.initstring = "x3dt"
                            node_obj.hangupstring1 = "+++"
                            node_obj.hangupstring2 = "ATH"
                            ' Bristol nodes take their stream count, four AGA stream numbers and
                            ' US flag from BSAPCommon; FCD gets one stream with zeros; any other
                            ' make leaves these fields at their defaults.
                            If Product_make = "Bristol" Then
                                node_obj.no_of_stream = BSAPCommon.no_of_stream
                                node_obj.stream1 = CInt(BSAPCommon.Aga_stream(0))
                                node_obj.stream2 = CInt(BSAPCommon.Aga_stream(1))
                                node_obj.stream3 = CInt(BSAPCommon.Aga_stream(2))
                                node_obj.stream4 = CInt(BSAPCommon.Aga_stream(3))
                                If BSAPCommon.IsUs Then
                                    node_obj.Us = True
                                Else
                                    node_obj.Us = False
                                End If
                            ElseIf Product_make = "FCD" Then
                                node_obj.no_of_stream = 1
                                node_obj.stream1 = "0"
                                node_obj.stream2 = "0"
                                node_obj.stream3 = "0"
                                node_obj.stream4 = "0"
                            End If
                            ' Retries and timeout are fixed values here, not taken from the
                            ' session.
                            node_obj.delaytime = wait_time
                            node_obj.no_of_retries = 3
                            node_obj.timeout = 60
                            Dim i1 As Integer
                            i1 = DAL.MakeInsertQuery(Constants.TBLNODE, node_obj.ToArray, node_obj.FieldName)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the position of the first "1" in Status and returns whether DBStatus has "1" at that
    ''' same position; for example Status "0100" and DBStatus "1101" give position 2 and True.
    ''' </summary>
    Public Shared Function Check_Right(ByVal DBStatus As String, ByVal Status As String)
        Dim i, j As Integer
        j = InStr(Status, "1")
        If Mid(DBStatus, j, 1) = "1" Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Only ever disables menu items: all zeros in the node rights ("0000") or user rights ("000")
    ''' hides New or User Master for a non-admin, and nothing here re-enables them.
    ''' </summary>
    Public Shared Sub set_Right()
        If G_NodeStatus = "0000" And G_IsAdmin = False Then
            My.Forms.RMISMain.NewToolStripMenuItem.Enabled = False
            My.Forms.RMISMain.NewToolStripButton.Enabled = False
        End If

        If G_UserStatus = "000" And G_IsAdmin = False Then
            My.Forms.RMISMain.UserMasterToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reads the first row of the log-generation table for the logging flag, display precision and
    ''' special-list flag; any exception is swallowed and leaves the fields as set so far.
    ''' </summary>
    Public Shared Sub getConfig()
        Try
            Dim DS As DataSet
            DS = DAL.MakeSelectQuery(Constants.TBLLOGGEN, "", "")
            If DS.Tables(0).Rows.Count > 0 Then
                If DS.Tables(0).Rows(0).Item("log_gen") = True Then
                    Log_Create = True
                Else
                    Log_Create = False
                End If
                Precision = CInt(DS.Tables(0).Rows(0).Item("prec"))
                If DS.Tables(0).Rows(0).Item("specLst") = True Then
                    IsSpecLSt = True
                Else
                    IsSpecLSt = False
                End If
            Else
                ' With no config row, logging is switched on and precision defaults to 4.
                Log_Create = True
                Precision = 4
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes WData to the file, replacing any earlier content, and returns True; a
    ''' FileNotFoundException shows a message and ends the whole process, while other errors show
    ''' the message and the function returns False.
    ''' </summary>
    Public Shared Function WriteToFile(ByVal Filefullname As String, ByVal WData As String) As Boolean
        Dim streamW As IO.StreamWriter
        Try
            streamW = New System.IO.StreamWriter(Filefullname)
            streamW.Write(WData)
            streamW.Close()
            Return True
        Catch ex As IO.FileNotFoundException
            MsgBox("Invalid file path", MsgBoxStyle.Information)
            Dim Pname As Process = Process.GetCurrentProcess()
            Pname.Kill()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Not IsNothing(streamW) Then
                streamW.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Reads the license file whole and returns it trimmed; an empty file is reported but still
    ''' returned, a missing file ends the process, and other errors show the message and return
    ''' Nothing.
    ''' </summary>
    Public Shared Function ReadToFile(ByVal Filefullname As String) As String
        Dim streamR As IO.StreamReader
        Dim RData As String

        Try
            streamR = New IO.StreamReader(Filefullname)
            RData = streamR.ReadToEnd
            streamR.Close()
            If RData = "" Then
                MsgBox("There Is No Content In License File", MsgBoxStyle.Information)
            End If
            Return Trim(RData)
        Catch ex As IO.FileNotFoundException
            MsgBox("License File Is Missing", MsgBoxStyle.Information)
            Dim Pname As Process = Process.GetCurrentProcess()
            Pname.Kill()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Not IsNothing(streamR) Then
                streamR.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Loads the user's rights through the QUSERRIGHT query, passing the parameter name "UserName"
    ''' with the trimmed user name, and copies each row's rights into the shared field for its
    ''' module.
    ''' </summary>
    Public Shared Sub getStatus(ByVal Uname As String)
        Try
            Dim lst As New ArrayList
            Dim ds As DataSet
            lst.Add("UserName")
            lst.Add(Trim(Uname))
            ds = DAL.MakeQuery(Constants.QUSERRIGHT, lst)
            Dim i As Integer
            ' Rows for modules not listed below are ignored; if a module appears twice the later
            ' row wins, and modules with no row keep their previous values.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(i).Item("NodeName") = "Node" Then
                    G_NodeStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))
                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "User" Then
                    G_UserStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))
                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Meter" Then
                    G_MeterStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "GC" Then

                    G_GCStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Archive" Then

                    G_ArchiveStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Audit" Then

                    G_AuditStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "PID" Then

                    G_PIDStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "I/O" Then

                    G_IOStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Alarm" Then

                    G_AlarmStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Error Curve" Then

                    G_Curve = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Keypad" Then

                    G_Keypad = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Constant" Then

                    G_Constant = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "List" Then

                    G_ListStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Signal Search" Then

                    G_SignalStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "SMS Configuration" Then

                    G_SMSStatus = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Aga10" Then

                    G_Aga10 = CStr(ds.Tables(0).Rows(i).Item("rights"))

                End If
                If ds.Tables(0).Rows(i).Item("NodeName") = "Metering Type" Then

                    ' Unlike the others this right is stored as a Boolean, so the rights value
                    ' must convert with CBool.
                    G_StreamSelection = CBool(ds.Tables(0).Rows(i).Item("rights"))

                End If
            Next
        Catch ex As Exception
            ' Rethrown unchanged so the caller sees query failures.
            Throw
        End Try
    End Sub
End Class
''' <summary>
''' An ApplicationException that only carries a message and an optional inner exception.
''' </summary>
Public Class CIOChannelException
    Inherits ApplicationException
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
    Public Sub New(ByVal Message As String, ByVal InnerException As Exception)
        MyBase.New(Message, InnerException)
    End Sub
End Class
''' <summary>
''' Reads hardware identifiers through WMI queries on logical disks and processors, each function
''' re-running its query on each call.
''' </summary>
Public Class MachineId
    Shared mbsList As Management.ManagementObjectCollection = Nothing
    Shared mbs As Management.ManagementObjectSearcher = New Management.ManagementObjectSearcher("Select * From Win32_LogicalDisk")

    Shared mbsList1 As Management.ManagementObjectCollection = Nothing
    Shared mbs1 As Management.ManagementObjectSearcher = New Management.ManagementObjectSearcher("Select * From Win32_Processor")

    ''' <summary>
    ''' Returns the volume serial number of the first logical disk WMI reports, or "" when none is
    ''' listed.
    ''' </summary>
    Public Shared Function getid() As String
        Dim serno As String
        mbsList = mbs.Get
        For Each DriveInfo As Management.ManagementObject In mbsList

            Dim volname, volserial, lbl As String
            volname = DriveInfo("Volumename")
            volserial = DriveInfo("Volumeserialnumber")
            lbl = String.Format("{0} - {1}", _
                                     volname, volserial)
            serno = volserial
            Exit For
        Next
        If IsNothing(serno) Then
            Return ""
        Else
            Return serno
        End If

    End Function
    ''' <summary>
    ''' Returns the system name of the last processor enumerated, using a local searcher that
    ''' shadows the shared one but still stores its result in the shared mbsList.
    ''' </summary>
    Public Shared Function GetComp() As String
        Dim s As String
        Dim mbs As Management.ManagementObjectSearcher = New Management.ManagementObjectSearcher("Select * From Win32_processor")
        mbsList = mbs.Get
        Dim isBoot As String
        Dim DriveInfo As Management.ManagementObject
        For Each DriveInfo In mbsList

            isBoot = DriveInfo("systemname").ToString
        Next
        If IsNothing(isBoot) Then
            s = ""
        Else
            s = isBoot
        End If
        Return s
    End Function
    ''' <summary>
    ''' Returns the ProcessorID of the first processor WMI reports, or "" when the list is empty.
    ''' </summary>
    Public Shared Function GetProcessId()
        Dim ProcID As String
        Dim mbo As New System.Management.ManagementObject
        mbsList1 = mbs1.Get
        For Each processorInfo As Management.ManagementObject In mbsList1
            mbo = processorInfo
            ProcID = mbo("ProcessorID").ToString
            Exit For
        Next
        If IsNothing(ProcID) Then
            Return ""
        Else
            Return ProcID
        End If
    End Function
End Class
''' <summary>
''' Shared ROC protocol state: default device and source addressing used by save_node, login values,
''' point-type counts, and tables and flags for history, events, alarms and archive reads.
''' </summary>
Public Class ROCCommon
    ''' <summary>
    ''' These four defaults are what save_node writes as the device and source address and group for
    ''' non-Bristol nodes.
    ''' </summary>
    Public Shared ROCDAddress As Integer = &HF0
    Public Shared ROCDGroup As Integer = &HF0
    Public Shared ROCSAddress As Integer = &H1
    Public Shared ROCSGroup As Integer = &H1
    Public Shared ROCUname As String = "LOI"
    Public Shared ROCPwd As Integer = &H3E8
    Public Shared ROCOpCode As Integer
    Public Shared ROCPtType As Integer
    Public Shared ROCTotPara As Integer
    Public Shared R_AI As Integer
    Public Shared R_AO As Integer
    Public Shared R_DI As Integer
    Public Shared R_DO As Integer
    Public Shared R_PI As Integer
    Public Shared R_MR As Integer
    Public Shared R_MVS As Integer
    Public Shared R_PID As Integer
    Public Shared R_SFP As Integer
    Public Shared RocType As Integer
    Public Shared RocUsUnit As Boolean
    Public Shared DtHistory As DataTable
    Public Shared DtExtHistory As DataTable
    Public Shared STDHistory As Integer
    Public Shared EXTDHistory As Integer
    Public Shared HistoryNumber As Integer
    Public Shared DailyHistoryPointNumber = &H348
    Public Shared HourlyHistoryPointNumber = &H0
    Public Shared IsArchive As Boolean
    Public Shared IsAudit As Boolean
    Public Shared IsAlarm As Boolean
    Public Shared IsDailyTime As Boolean
    Public Shared IsExtend As Boolean
    Public Shared NoOfDailyArchiveLog As Integer
    Public Shared NoOfHourlyArchiveLog As Integer
    Public Shared NoOfExtendArchiveLog As Integer
    Public Shared DT130Time As DataTable
    Public Shared DT130Data As DataTable
    Public Shared DT107Data As DataTable
    Public Shared RocEvents As Integer
    Public Shared IsRocEventsNumber As Boolean
    Public Shared DT122LogNumber As DataTable
    Public Shared DT122Data As DataTable
    Public Shared DT121LogNumber As DataTable
    Public Shared DT121Data As DataTable
    Public Shared IsLogin As Boolean
    Public Shared LastDiscard As Boolean
    Public Shared DtEvents As DataTable
    Public Shared DsEvents2 As DataTable
    Public Shared DtAlarms As DataTable
    Public Shared IsMeterVal As Boolean
    Public Shared NoResponse As Boolean
    Public Shared IsStd407 As Boolean
    Public Shared IsExt407 As Boolean
End Class
