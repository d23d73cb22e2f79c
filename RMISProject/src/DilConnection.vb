' Searches the serial ports for a remote unit, trying each port at four speeds with a BSAP and
' then a ROC exchange, and on success opens the matching main window. The BSAP path polls, signs
' on and reads a version, then reads named signals into common.DTSpecial to pick the layout and
' type. The ROC path logs in, reads system variables and configuration, and rebuilds node 999999's
' database rows through DAL. Both paths use RMISMain.objComm and wait_function. Progress goes out
' through the shared EvnCurrentStatus event, and the Stop button's to_be_stop flag is checked
' between steps.
Imports Constants = RMISConstant.Constants

Public Class DilConnection
    ''' <summary>
    ''' Builds the BSAP request strings and decodes signal replies; kept as a field so SignalSearch
    ''' can read OutFloat_data after MagnifyRes.
    ''' </summary>
    Dim objBSAP As New BSAP
    ''' <summary>
    ''' Shared, so RaiseEvent from any instance reaches every handler added with AddHandler; Load
    ''' adds AddTxt and the Disposed handler removes it.
    ''' </summary>
    Public Shared Event EvnCurrentStatus(ByVal Msg As String)
    ''' <summary>
    ''' Besides the opcode 17 case, R_ReqResp sets this False when a login reply is identical to the
    ''' request; ROCOnline reads it once the login exchange is over.
    ''' </summary>
    Dim LoginSucceed As Boolean
    ''' <summary>
    ''' ROC helper used by MagnifyResponse, R_getFBConfig and the I/O builders to build requests and
    ''' split replies; ROCOnline builds its login and system requests with its own local instance.
    ''' </summary>
    Dim obj As New ROC
    ''' <summary>
    ''' Set by the Stop button and polled between steps. COM_protocolCheck clears it at the start of
    ''' each port, so a stop ends the current port's search, and DirectCOM's automatic loop then
    ''' moves on to the next port.
    ''' </summary>
    Dim to_be_stop As Boolean
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The FormClosing handler cancels this close while BtnClose is disabled.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DilConnection_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The shared event would otherwise keep calling this disposed dialog from the next search.
        RemoveHandler EvnCurrentStatus, AddressOf AddTxt
    End Sub

    Private Sub DilConnection_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' SubConnect disables BtnClose for the whole search, so any close request is refused until
        ' the search ends; SubConnect re-enables it before calling Me.Close so its own close goes
        ' through.
        If BtnClose.Enabled = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub DilConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Pairs with the RemoveHandler in the Disposed handler; because the event is Shared, each
        ' dialog instance must remove its own handler.
        AddHandler EvnCurrentStatus, AddressOf AddTxt
        Me.Top = 250
        Me.Left = 250
        Application.DoEvents()
        ' wait_function sleeps this many milliseconds before each read, up to six times, so one
        ' unanswered request costs about three seconds.
        common.wait_time = 500

        txt_status.Text = ""
        ' Makes BSAPOnline write a date header to the log before each live check.
        common.Log_Create = True
        ' R_ReqResp sets LastDiscard when a login reply is exactly nine characters and does not
        ' clear it; resetting here keeps a value left by an earlier dialog from changing how
        ' replies are trimmed.
        ROCCommon.LastDiscard = False
        ROCCommon.IsLogin = False

        ' FillBrand binds cmbBrand; any resulting selection change reaches FillProduct through
        ' cmbBrand_SelectedValueChanged.
        FillBrand()
        ' COMdetect fills cmbCOM with AUTO plus each port name and returns False when no port is
        ' found, in which case the list is replaced by a single placeholder item.
        If COMdetect() Then
            BtnConnect.Enabled = True

        Else
            cmbCOM.Items.Clear()
            cmbCOM.Items.Add("No Serial port")
        End If

    End Sub
    Private Sub FillBrand()
        Dim dsBrand As New DataSet
        ' Each make row carries a product_table value, the name of the table FillProduct then
        ' reads for that make's products.
        dsBrand = DAL.MakeSelectQuery(Constants.TBLMAKE, "", "")
        fillcombo(cmbBrand, dsBrand, "Make", "product_table")
    End Sub
    Private Sub FillProduct()
        Dim dsProduct As New DataSet
        ' SelectedValue holds the make's product_table name because fillcombo set ValueMember
        ' before binding; with no selection it is Nothing and the method stops.
        Dim tablename As String = cmbBrand.SelectedValue
        If IsNothing(tablename) Then
            Exit Sub
        End If
        ' Reads the whole table named by the selected make, with no filter.
        dsProduct = DAL.MakeSelectQuery(tablename, "", "")

        ' Shows the table's second column and uses its first as the value, whatever the columns
        ' are named; an empty table leaves cmbProduct as it was.
        If dsProduct.Tables(0).Rows.Count > 0 Then
            fillcombo(cmbProduct, dsProduct, dsProduct.Tables(0).Columns(1).ToString, dsProduct.Tables(0).Columns(0).ToString())
        End If
    End Sub
    Public Sub fillcombo(ByVal cmb As CommonControls.ComboBox, ByVal ds As DataSet, ByVal item As String, Optional ByVal item1 As String = "")
        Try
            ' Clearing DataSource first releases the old binding so DisplayMember and ValueMember
            ' can change, and setting them before the new DataSource means the first selection
            ' already uses them.
            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            ' Binds only the first table of the DataSet; the Catch just rethrows, so binding
            ' errors reach the caller.
            cmb.DataSource = ds.Tables(0)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub AddTxt(ByVal Msg As String)

        Dim objLVI As New CommonControls.ListViewItem
        ' Any exception in the updates below is swallowed, so a failing status update does not
        ' interrupt the connection code that raised the event.
        Try
            objLVI.SubItems.Add(Msg)
            ' The list gets a plain item per message, while the text box below gets the
            ' timestamped line.
            ListViewGrid1.Items.Add(Msg)
            lb_current.Text = Msg
            ' Prepends, so the newest message is at the top of txt_status.
            txt_status.Text = Date.Now.ToString & " -- " & Msg & vbCrLf & txt_status.Text
            Dim zRow As DataRow
            ' Adds one row holding the entire current text of txt_status, so each later row
            ' repeats all earlier messages as well.
            zRow = common.DTconnlog.NewRow
            zRow.Item(0) = txt_status.Text
            common.DTconnlog.Rows.Add(zRow)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True as soon as one port answers either protocol. Index 0 of cmbCOM is the AUTO
    ''' entry added by COMdetect and makes it try every listed port in list order; any other index
    ''' tries only that port. Each port is first opened and closed by CheckCOMstatus, then handed to
    ''' COM_protocolCheck for the speed and protocol search. Any exception, including a port name
    ''' that does not convert, ends the search with False.
    ''' </summary>
    Private Function DirectCOM() As Boolean
        Dim ComportNo As Integer
        Try
            Dim index As Integer
            If cmbCOM.SelectedIndex = 0 Then
                For index = 1 To cmbCOM.Items.Count - 1
                    ' The port number is the text from the fourth character on, converted to
                    ' Integer, so an entry COM12 gives 12.
                    ComportNo = Mid(cmbCOM.Items(index), 4)
                    RaiseEvent EvnCurrentStatus("COM:" & ComportNo & "Checking....")
                    Application.DoEvents()
                    If CheckCOMstatus(ComportNo) Then
                        If COM_protocolCheck(ComportNo) Then
                            Return True
                        Else
                            ' to_be_stop is True here only when the Stop button was pressed during
                            ' this port's check; the loop still continues with the next port,
                            ' whose COM_protocolCheck clears the flag again.
                            If to_be_stop Then
                                RaiseEvent EvnCurrentStatus("Cancelled by user")
                                Application.DoEvents()
                            Else
                                RaiseEvent EvnCurrentStatus("No RTU found on COM" & ComportNo)
                                Application.DoEvents()
                            End If
                        End If
                    Else
                        RaiseEvent EvnCurrentStatus("Fail to open COM:" & ComportNo)
                        Application.DoEvents()
                    End If
                Next
            Else
                index = cmbCOM.SelectedIndex
                ComportNo = Mid(cmbCOM.Items(index), 4)
                RaiseEvent EvnCurrentStatus("COM:" & ComportNo & "Checking....")
                Application.DoEvents()
                If CheckCOMstatus(ComportNo) Then
                    If COM_protocolCheck(ComportNo) Then
                        Return True
                    Else
                        RaiseEvent EvnCurrentStatus("No RTU found on COM" & ComportNo)
                        Application.DoEvents()
                    End If
                Else
                    RaiseEvent EvnCurrentStatus("Fail to open COM:" & ComportNo)
                    Application.DoEvents()
                End If
            End If
            Return False
        Catch exp As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Index 0 becomes the AUTO entry that DirectCOM treats as try-all, and real port names follow
    ''' from index 1 in the order GetPortNames returned them. Returns True when at least one port
    ''' exists; an exception falls into the empty Catch and the function returns its default False.
    ''' </summary>
    Private Function COMdetect() As Boolean
        Try

            Dim ports As String() = MSCommLib.MSComm.GetPortNames()
            cmbCOM.Items.Clear()
            cmbCOM.Items.Add("AUTO")
            cmbCOM.SelectedIndex = 0
            For index As Integer = 0 To ports.Length - 1
                Application.DoEvents()
                cmbCOM.Items.Add(ports(index))
            Next

            If ports.Length > 0 Then
                Return True
            Else
                Return False
            End If

        Catch exp As Exception
        End Try

    End Function
    ''' <summary>
    ''' Opens and immediately closes the shared port at 9600 baud only to show that it can be
    ''' opened; a port in use or missing throws and gives False. COM_protocolCheck applies its own
    ''' settings afterwards.
    ''' </summary>
    Private Function CheckCOMstatus(ByVal comportNo As Integer) As Boolean
        Dim ex As Exception
        Try
            'for the problem connection with com port open status info
            Application.DoEvents()
            RMISMain.objComm.CommPort = comportNo
            RMISMain.objComm.Settings = "9600,N,8,1"
            RMISMain.objComm.PortOpen = True
            RMISMain.objComm.PortOpen = False
            Return True
        Catch ex
            Return False
        End Try
    End Function
    'for BSAP and ROC OnLine
    Private Function COM_protocolCheck(ByVal ComportNo As Integer) As Boolean
        ' Tries four speeds on one port, BSAP first and ROC second at each, and returns True at
        ' the first success. Baudrate(4) declares five elements but the loop uses indexes 0 to 3,
        ' so the order is 9600, 19200, 115200, 2400.
        Dim Baudrate(4) As Integer
        Baudrate(0) = 9600
        Baudrate(1) = 19200
        Baudrate(2) = 115200
        Baudrate(3) = 2400

        Try

            ' Buffer sizes and line signals are set once per port; only Settings changes per
            ' speed.
            RMISMain.objComm.CommPort = ComportNo
            RMISMain.objComm.InBufferSize = 2048
            RMISMain.objComm.OutBufferSize = 512
            RMISMain.objComm.RTSEnable = True
            RMISMain.objComm.DTREnable = True
            RMISMain.objComm.EOFEnable = False
            ' Cleared for every port, so a stop pressed during an earlier port does not abort this
            ' one.
            to_be_stop = False
            For i As Integer = 0 To 3
                Application.DoEvents()
                ' Settings is assigned while the port is closed: the first pass follows
                ' CheckCOMstatus, which left it closed, and each failing pass closes it before the
                ' next speed.
                RMISMain.objComm.Settings = Baudrate(i) & ",N,8,1"
                RaiseEvent EvnCurrentStatus("COM:" & ComportNo & " Baudrate:" & Baudrate(i))
                Application.DoEvents()
                If RMISMain.objComm.PortOpen = False Then
                    RMISMain.objComm.PortOpen = True
                End If

                ' Checked after opening, so a stop pressed during the previous speed closes the
                ' port and ends this port's search with False.
                If to_be_stop Then
                    If RMISMain.objComm.PortOpen Then
                        RMISMain.objComm.PortOpen = False
                    End If
                    Return False
                End If
                If BSAPOnline() = True Then
                    ' On success the main window's status strip shows port and speed, and
                    ' common.CommSettings, CommNo, Protocol and Product_make record the winning
                    ' port, settings string and protocol.
                    RMISMain.ToolStripStatusLabel2.Visible = True
                    RMISMain.ToolStripStatusLabel2.Text = "Connected COM:-" & ComportNo & " At Baudrate:-" & Baudrate(i)
                    RMISMain.ToolStripStatusLabel1.Text = "Connected Since " & Now
                    RMISMain.ToolStripStatusLabel3.Text = "ON-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.GreenYellow
                    common.CommSettings = Baudrate(i) & ",N,8,1"
                    common.CommNo = ComportNo
                    common.Protocol = "BSAP"
                    common.Product_make = "Bristol"

                    Return True
                Else
                    ' BSAPOnline may have closed the port, for example when GetRTUVar fails, so it
                    ' is reopened before the ROC attempt at the same speed.
                    If RMISMain.objComm.PortOpen = False Then
                        RMISMain.objComm.PortOpen = True
                    End If
                    If ROCOnline() Then
                        RMISMain.ToolStripStatusLabel2.Visible = True
                        RMISMain.ToolStripStatusLabel2.Text = "Connected COM:-" & ComportNo & " At Baudrate:-" & Baudrate(i)
                        RMISMain.ToolStripStatusLabel1.Text = "Connected Since " & Now
                        RMISMain.ToolStripStatusLabel3.Text = "ON-LINE"
                        RMISMain.ToolStripStatusLabel3.BackColor = Color.GreenYellow
                        common.CommSettings = Baudrate(i) & ",N,8,1"
                        common.CommNo = ComportNo
                        common.Protocol = "ROC"
                        common.Product_make = "FCD"

                        Return True
                    Else
                        ' Both protocols failed at this speed; closing here leaves the port closed
                        ' for the next Settings change.
                        If RMISMain.objComm.PortOpen Then
                            RMISMain.objComm.PortOpen = False
                        End If
                    End If
                End If
            Next
            Return False
        Catch exp As Exception
            ' BSAPOnline rethrows while ROCOnline returns False instead, so an exception from the
            ' BSAP path or the port settings lands here: the port is closed, the message is shown,
            ' and the remaining speeds are not tried.
            If RMISMain.objComm.PortOpen Then
                RMISMain.objComm.PortOpen = False
            End If
            RaiseEvent EvnCurrentStatus(exp.Message)
            Return False
        End Try
    End Function

    'for BSAP 
    Public Function BSAPOnline() As Boolean
        ' Slave address 1 is fixed for the whole BSAP session, and every request objBSAP builds in
        ' this file uses BSAPCommon.slaveaddress.
        BSAPCommon.slaveaddress = 1
        Dim ret As Boolean = False
        Try
            Dim i As Integer = 0
            ' Up to two live checks, stopping at the first True.
            While i < 2 And ret = False
                Application.DoEvents()
                If common.Log_Create Then
                    Call common.Write_Log(vbCrLf & DateTime.Now.Date & vbCrLf)
                End If
                ret = check_BSAP_LIVE(BSAPCommon.slaveaddress)
                i = i + 1
            End While
            ' A failed check or a stop request ends here with the port still open;
            ' COM_protocolCheck then tries ROC on it.
            If (ret = False) Or to_be_stop Then
                Return False
            End If

            ' Set before GetRTUVar because GetRTUVar only reads signals while common.connected is
            ' True.
            common.connected = True

            ' When GetRTUVar fails or a stop was requested, the port is closed and Exit Function
            ' returns the default False, so COM_protocolCheck reopens the port and tries ROC.
            If Not (GetRTUVar() And Not to_be_stop) Then
                RMISMain.objComm.PortOpen = False
                Exit Function
            End If

            If Not to_be_stop Then
                ' GetRTUVar has set BSAPCommon.IsUs by now; it chooses which BSAP main window
                ' opens as an MDI child of RMISMain once this dialog is hidden.
                Me.Hide()
                If BSAPCommon.IsUs Then
                    frmusBSAPMain.MdiParent = RMISMain
                    frmusBSAPMain.Show()
                Else
                    frmBSAPMain.MdiParent = RMISMain
                    frmBSAPMain.Show()
                End If
            Else
                RMISMain.objComm.PortOpen = False
                Exit Function
            End If
            Return True
        Catch exp As Exception
            BSAPOnline = False
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Builds common.DTSpecial from the tBristolSignal table, reads the AGA stream signals to
    ''' choose between the US and non-US layouts and count streams, then reads the project name and
    ''' looks up BSAPCommon.BristolType through qBristolProduct_Bristoltype. Returns True once a
    ''' type is found, or when the project-name row is missing and the lookup is skipped; the
    ''' failure paths return the default False, most after a status message. Every signal read goes
    ''' over the port through SignalSearch, which fills the matching DTSpecial row.
    ''' </summary>
    Private Function GetRTUVar() As Boolean
        Dim dr() As DataRow
        Dim dr1() As DataRow
        Dim arropfirst As New ArrayList

        Dim i As Integer
        Dim TypeIndex As Integer
        Dim IsSMS As Boolean
        Dim me_stream As Integer
        Dim Prj_arr As String
        Dim rowIndex As Integer
        Dim zRow As DataRow
        Dim DS As DataSet
        Try
            DS = DAL.MakeSelectQuery("tBristolSignal", "", "Special_id")
            common.DTSpecial = New DataTable
            ' Columns are added without a type, so every column holds strings; Address defaults to
            ' 0 and the detail columns to ???.
            common.DTSpecial.Columns.Add("Address").DefaultValue = 0
            common.DTSpecial.Columns.Add("SignalName").DefaultValue = "???"
            common.DTSpecial.Columns.Add("Value").DefaultValue = "???"
            common.DTSpecial.Columns.Add("MSD").DefaultValue = 0
            common.DTSpecial.Columns.Add("Unit").DefaultValue = "???"
            common.DTSpecial.Columns.Add("DataType").DefaultValue = "???"
            common.DTSpecial.Columns.Add("OnText").DefaultValue = "???"
            common.DTSpecial.Columns.Add("OffText").DefaultValue = "???"
            common.DTSpecial.Columns.Add("DefSignal").DefaultValue = ""
            common.DTSpecial.Columns.Add("Desc").DefaultValue = ""
            ' Row 0 is a placeholder, so the row for the n-th table row sits at index n and its
            ' Address equals that index. The reads below rely on this: they take Address from a
            ' Select result and use it as a row index into DTSpecial.
            zRow = common.DTSpecial.NewRow
            zRow.Item(0) = 0
            common.DTSpecial.Rows.Add(zRow)
            If DS.Tables.Count > 0 Then
                For i = 0 To DS.Tables(0).Rows.Count - 1
                    zRow = common.DTSpecial.NewRow
                    zRow.Item(0) = i + 1
                    ' DefSignal holds the signal name sent to the unit, and Desc the key that the
                    ' Select calls below search for.
                    zRow.Item("DefSignal") = DS.Tables(0).Rows(i).Item("signal_name")
                    zRow.Item("Desc") = DS.Tables(0).Rows(i).Item("signal_desc")
                    common.DTSpecial.Rows.Add(zRow)
                Next
            End If

            '''get the AGA type signal value 1. us/us metric  2. us ras  3 rbi_us_ras
            '''get other important varaibles value
            '''get the Bristol Type 1. Mark 2. RAS 3. RMSL 4.Slowback
            ''' get the total stream available
            BSAPCommon.want_signal_name = True
            ' Every read below depends on the connection flag BSAPOnline just set; if it is False
            ' the function falls through and returns the default False.
            If common.connected Then
                dr1 = common.DTSpecial.Select("Desc='AGA STR1'")
                If dr1.Length > 0 Then
                    i = dr1(0).Item("Address")
                    ' SignalSearch is given the row's Address so the decoded value lands in that
                    ' same row, which the next line reads back.
                    SignalSearch(common.DTSpecial.Rows(i).Item("DefSignal"), common.DTSpecial.Rows(i).Item("Address"))
                    BSAPCommon.Aga_stream(0) = common.DTSpecial.Rows(i).Item("value")
                    ' An empty or ??? stream-1 value selects the US layout; any other value
                    ' selects the non-US layout with at least one stream.
                    If (BSAPCommon.Aga_stream(0) = "???" Or BSAPCommon.Aga_stream(0) = "") Then
                        BSAPCommon.no_of_stream = 0
                        ' US layout: reads US AGA STR1 to STR4, storing 3 for value 1, 7 for value
                        ' 2 and the raw value otherwise, and counting streams until one is empty,
                        ' ??? or 0. Example: values 1, 2, 0 store 3, 7, 0 and leave no_of_stream
                        ' at 2. An empty first stream or a missing signal row fails the whole
                        ' method.
                        For TypeIndex = 1 To 4
                            dr1 = common.DTSpecial.Select("Desc='US AGA STR" + TypeIndex.ToString + "'")
                            If dr1.Length > 0 Then
                                i = dr1(0).Item("Address")
                                SignalSearch(common.DTSpecial.Rows(i).Item("DefSignal"), common.DTSpecial.Rows(i).Item("Address"))
                                If common.DTSpecial.Rows(i).Item("value").ToString = "1" Then
                                    BSAPCommon.Aga_stream(TypeIndex - 1) = 3
                                ElseIf common.DTSpecial.Rows(i).Item("value").ToString = "2" Then
                                    BSAPCommon.Aga_stream(TypeIndex - 1) = 7
                                Else
                                    BSAPCommon.Aga_stream(TypeIndex - 1) = common.DTSpecial.Rows(i).Item("value")
                                End If

                                If BSAPCommon.Aga_stream(TypeIndex - 1) = "???" Or BSAPCommon.Aga_stream(TypeIndex - 1) = "" Or BSAPCommon.Aga_stream(TypeIndex - 1) = "0" Then
                                    BSAPCommon.Aga_stream(TypeIndex - 1) = 0
                                    If TypeIndex <> 1 Then
                                        Exit For
                                    Else
                                        GetRTUVar = False
                                        Exit Function
                                    End If
                                Else
                                    BSAPCommon.no_of_stream = BSAPCommon.no_of_stream + 1
                                    BSAPCommon.IsUs = True
                                End If
                            Else
                                GetRTUVar = False
                                RaiseEvent EvnCurrentStatus("AGA Type is not found")
                                Application.DoEvents()

                                Exit Function

                            End If
                        Next
                    Else
                        ' Non-US layout: stream 1 is already known, so the count starts at 1 and
                        ' AGA STR2 to STR4 are read until one is empty, ??? or 0. A missing signal
                        ' row is skipped rather than failing. Example: STR2 set and STR3 0 gives
                        ' no_of_stream 2.
                        BSAPCommon.IsUs = False
                        BSAPCommon.no_of_stream = 1
                        For TypeIndex = 2 To 4
                            dr1 = common.DTSpecial.Select("Desc='AGA STR" + TypeIndex.ToString + "'")
                            If dr1.Length > 0 Then
                                i = dr1(0).Item("Address")
                                SignalSearch(common.DTSpecial.Rows(i).Item("DefSignal"), common.DTSpecial.Rows(i).Item("Address"))
                                BSAPCommon.Aga_stream(TypeIndex - 1) = common.DTSpecial.Rows(i).Item("value").ToString
                                If BSAPCommon.Aga_stream(TypeIndex - 1) = "???" Or BSAPCommon.Aga_stream(TypeIndex - 1) = "" Or BSAPCommon.Aga_stream(TypeIndex - 1) = "0" Then 'or not defined
                                    If TypeIndex = 1 Then
                                        GetRTUVar = False
                                        Exit Function
                                    Else
                                        BSAPCommon.Aga_stream(TypeIndex - 1) = 0
                                        Exit For
                                    End If
                                Else
                                    BSAPCommon.no_of_stream = BSAPCommon.no_of_stream + 1
                                End If
                            End If
                        Next
                    End If
                Else
                    GetRTUVar = False
                    RaiseEvent EvnCurrentStatus("AGA Type is not found")
                    Application.DoEvents()

                    Exit Function

                End If
                If Not BSAPCommon.IsUs Then
                    dr1 = common.DTSpecial.Select("Desc='PRJ NAME'")
                    If dr1.Length > 0 Then
                        i = dr1(0).Item("Address")
                        SignalSearch(common.DTSpecial.Rows(i).Item("DefSignal"), common.DTSpecial.Rows(i).Item("Address"))
                        BSAPCommon.ProgName = common.DTSpecial.Rows(i).Item("value")
                        ' A project name of four or more characters is needed; its first three
                        ' characters become the @desc key for the type query, so a name ABCDEF
                        ' gives ABC.
                        If Len(BSAPCommon.ProgName) > 3 And (BSAPCommon.ProgName <> "" Or BSAPCommon.ProgName <> "???") Then
                            Prj_arr = Mid(BSAPCommon.ProgName, 1, 3)
                        Else
                            GetRTUVar = False
                            RaiseEvent EvnCurrentStatus("Project Name is not found")
                            Application.DoEvents()

                            Exit Function
                        End If

                        ' The @CodeVer key is 3 when the name contains RAS, otherwise 1 for one
                        ' stream and 2 for more, so a two-stream name without RAS queries with 2.
                        If InStr(BSAPCommon.ProgName, "RAS") > 0 Then
                            me_stream = 3
                        Else
                            If BSAPCommon.no_of_stream = 1 Then
                                me_stream = 1
                            Else
                                me_stream = 2
                            End If
                        End If

                        ' MakeQuery takes alternating parameter names and values.
                        arropfirst.Add("@desc")
                        arropfirst.Add(Prj_arr)
                        arropfirst.Add("@CodeVer")
                        arropfirst.Add(me_stream)

                        ' The first column of the first returned row becomes BristolType; an empty
                        ' result fails with a status message, and GoTo a continues at the signal
                        ' reads below.
                        DS = DAL.MakeQuery("qBristolProduct_Bristoltype", arropfirst)
                        If DS.Tables.Count > 0 Then
                            If DS.Tables(0).Rows.Count > 0 Then
                                BSAPCommon.BristolType = DS.Tables(0).Rows(0).Item(0)
                                GoTo a
                            Else
                                RaiseEvent EvnCurrentStatus("Bristol Type is not found")
                                Application.DoEvents()
                                GetRTUVar = False
                                Exit Function
                            End If
                        Else
                            RaiseEvent EvnCurrentStatus("Bristol Type is not found")
                            Application.DoEvents()
                            GetRTUVar = False
                            Exit Function
                        End If

                    End If

' The TIME, TeleTime and SMS Alert reads run only for the non-US layout. IsSMS is True only when
' the SMS Alert signal gave a value.
a:

                    ' TIME and TeleTime are read only for their effect on DTSpecial; their results
                    ' are not checked.
                    dr1 = common.DTSpecial.Select("Desc='TIME'")
                    If dr1.Length > 0 Then
                        i = dr1(0).Item("Address")
                        SignalSearch(common.DTSpecial.Rows(i).Item("DefSignal"), common.DTSpecial.Rows(i).Item("Address"))
                    End If
                    dr1 = common.DTSpecial.Select("Desc='TeleTime'")
                    If dr1.Length > 0 Then
                        i = dr1(0).Item("Address")
                        SignalSearch(common.DTSpecial.Rows(i).Item("DefSignal"), common.DTSpecial.Rows(i).Item("Address"))
                    End If
                    dr1 = common.DTSpecial.Select("Desc='SMS Alert'")
                    If dr1.Length > 0 Then
                        i = dr1(0).Item("Address")
                        BSAPCommon.IsSMS = SignalSearch(common.DTSpecial.Rows(i).Item("DefSignal"), common.DTSpecial.Rows(i).Item("Address"))
                    End If
                Else
                    ' US layout: the name comes from US PRJ NAME and the @desc key from characters
                    ' 5 to 7 rather than 1 to 3, so ABCDEFGH gives EFG.
                    dr1 = common.DTSpecial.Select("Desc='US PRJ NAME'")
                    If dr1.Length > 0 Then
                        i = dr1(0).Item("Address")
                        SignalSearch(common.DTSpecial.Rows(i).Item("DefSignal"), common.DTSpecial.Rows(i).Item("Address"))
                        BSAPCommon.ProgName = common.DTSpecial.Rows(i).Item("value")
                        If Len(BSAPCommon.ProgName) > 3 And (BSAPCommon.ProgName <> "" Or BSAPCommon.ProgName <> "???") Then
                            Prj_arr = Mid(BSAPCommon.ProgName, 5, 3)
                        Else
                            GetRTUVar = False
                            RaiseEvent EvnCurrentStatus("Project Name is not found")
                            Application.DoEvents()

                            Exit Function
                        End If
                        ' For the US layout @CodeVer is 3 with RAS in the name and 1 otherwise,
                        ' whatever the stream count.
                        If InStr(BSAPCommon.ProgName, "RAS") > 0 Then
                            me_stream = 3
                        Else
                            me_stream = 1
                        End If

                        arropfirst.Add("@desc")
                        arropfirst.Add(Prj_arr)
                        arropfirst.Add("@CodeVer")
                        arropfirst.Add(me_stream)

                        DS = DAL.MakeQuery("qBristolProduct_Bristoltype", arropfirst)
                        If DS.Tables.Count > 0 Then
                            If DS.Tables(0).Rows.Count > 0 Then
                                BSAPCommon.BristolType = DS.Tables(0).Rows(0).Item(0)
                                GoTo b
                            Else
                                RaiseEvent EvnCurrentStatus("Bristol Type is not found")
                                Application.DoEvents()
                                GetRTUVar = False
                                Exit Function
                            End If
                        Else
                            RaiseEvent EvnCurrentStatus("Bristol Type is not found")
                            Application.DoEvents()
                            GetRTUVar = False
                            Exit Function
                        End If

                    End If
b:
                End If
                ' Reached from either layout; the node is named after the project name and given
                ' the fixed id 999999, the same id ROCOnline uses.
                common.NodeName = BSAPCommon.ProgName
                common.NodeId = 999999
                common.Phone_No = ""
                Return True
            End If
        Catch exp As Exception

            Throw
        End Try
    End Function

    ''' <summary>
    ''' Resets one DTSpecial row's detail columns to ???, leaving Address, DefSignal and Desc
    ''' untouched; MSD is set to ??? as well although its column default is 0.
    ''' </summary>
    Private Sub IntDTSpecial(ByVal i As Integer)
        Try
            common.DTSpecial.Rows(i).Item("SignalName") = "???"
            common.DTSpecial.Rows(i).Item("Value") = "???"
            common.DTSpecial.Rows(i).Item("MSD") = "???"
            common.DTSpecial.Rows(i).Item("Unit") = "???"
            common.DTSpecial.Rows(i).Item("DataType") = "???"
            common.DTSpecial.Rows(i).Item("OnText") = "???"
            common.DTSpecial.Rows(i).Item("OffText") = "???"
        Catch ex As Exception

            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Asks the unit for one signal by name and decodes the reply into row SigNo of
    ''' common.DTSpecial. Returns True only when the reply, after collapsing doubled esc characters,
    ''' is longer than 12 characters, MagnifyRes returns 1, and objBSAP.OutFloat_data is neither
    ''' empty nor ???. GetRTUVar reads the row's value column after each call, so it depends on
    ''' MagnifyRes writing that row.
    ''' </summary>
    Private Function SignalSearch(ByVal SignalName As String, ByVal SigNo As Integer) As Boolean
        Dim i As Integer
        Dim resp As String
        Dim ChkSltRes As String
        Dim trash As String
        Try


            ChkSltRes = objBSAP.get_by_single_name(BSAPCommon.slaveaddress, SignalName)
            common.LogGen(ChkSltRes, "SignalSearch-" & SignalName)
            ' Reading Input before sending empties whatever the port had buffered, so stale bytes
            ' do not prefix this reply.
            resp = RMISMain.objComm.Input
            RMISMain.objComm.Output = ChkSltRes
            resp = ""
            resp = wait_function()
            Application.DoEvents()
            ' Stored in BSAPCommon.G_Response because Check_NeedPoll replaces it with a poll reply
            ' when byte 5 is 134; the reply decoded below is always read back from G_Response.
            BSAPCommon.G_Response = resp

            common.LogGen(resp, "Reply")
            ' When a poll was needed, two up-ack exchanges follow; their replies are only logged,
            ' so G_Response keeps the poll reply.
            If Check_NeedPoll(resp) Then
                For i = 0 To 1
                    resp = BSAPCommon.G_Response
                    UP_ACK_Routing()
                Next
            End If
            resp = BSAPCommon.G_Response
            trash = Chr(BSAPCommon.esc) & Chr(BSAPCommon.esc)
            resp = Replace(resp, trash, Chr(BSAPCommon.esc))
            If Len(resp) > 12 Then
                If objBSAP.MagnifyRes(resp, SigNo, common.DTSpecial) = 1 Then
                    If objBSAP.OutFloat_data <> "" And objBSAP.OutFloat_data <> "???" Then
                        Return True
                    End If
                End If
            Else
                Return False
            End If

            Return False
        Catch exp As Exception
            SignalSearch = False
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Runs three exchanges: poll, sign-on, and version request. The unit counts as live only when
    ''' the poll reply is over seven characters with NSB at most 1, and the version reply is at
    ''' least 14 characters (15 without MICROFLOW) with a nonzero version byte.
    ''' </summary>
    Private Function check_BSAP_LIVE(ByVal slave_address As Integer) As Boolean
        'to try for live data from BSAP module
        Dim ChkPollMsg As String
        Dim i As Integer
        Dim resp As String
        Dim ChkSltResUp As Boolean
        Dim j As Integer
        Dim trash As String
        Dim t_addr As String

        Try
            ChkPollMsg = objBSAP.POLL_RTU(slave_address)

            resp = ""
            ' Draining Input before the poll discards leftover bytes from an earlier exchange.
            resp = RMISMain.objComm.Input
            RaiseEvent EvnCurrentStatus("Scanning...")
            Application.DoEvents()
            common.LogGen(ChkPollMsg, "Polling RTU Msg")
            Application.DoEvents()
            RMISMain.objComm.Output = ChkPollMsg
            resp = ""

            resp = wait_function()

            If resp <> "" Then
                RaiseEvent EvnCurrentStatus("Scanning...")
                Application.DoEvents()
            End If
            common.LogGen(resp, "Polling Reply from RTU")

            ' Doubled esc characters are collapsed before any byte position is read, so the
            ' offsets below refer to the unescaped reply.
            trash = Chr(BSAPCommon.esc) & Chr(BSAPCommon.esc)
            resp = Replace(resp, trash, Chr(BSAPCommon.esc))

            If Len(resp) > 7 Then
                BSAPCommon.pws = ""
                ' MICROFLOW replies carry these fields one position earlier: NSB at 6 and the
                ' address at 5, against 7 and 6 otherwise.
                If BSAPCommon.MICROFLOW = True Then
                    BSAPCommon.NSB = Asc(Mid(resp, 6, 1))
                Else
                    BSAPCommon.NSB = Asc(Mid(resp, 7, 1)) 'sending station address
                End If
                If BSAPCommon.MICROFLOW = True Then
                    t_addr = Asc(Mid(resp, 5, 1))
                Else
                    t_addr = Asc(Mid(resp, 6, 1)) 'received station address
                End If
            Else
                ' -1000 marks that no usable poll reply arrived.
                BSAPCommon.NSB = -1000
                t_addr = ""
            End If
            ' Whenever a reply was parsed, t_addr is overwritten with slaveaddress, so the test
            ' below then turns on NSB alone.
            If Len(t_addr) > 0 And BSAPCommon.NSB <> -1000 Then
                t_addr = BSAPCommon.slaveaddress
            End If
            If (BSAPCommon.NSB > 1) Or BSAPCommon.slaveaddress <> t_addr Then
                Return False
            End If
            'make connection for sign_on phase
            ChkPollMsg = objBSAP.SignOn_RTU(slave_address, BSAPCommon.pws)
            ' Input is drained again before the sign-on message is sent.
            resp = RMISMain.objComm.Input
            RaiseEvent EvnCurrentStatus("Sign On Message")
            Application.DoEvents()
            RMISMain.objComm.Output = ChkPollMsg
            common.LogGen(ChkPollMsg, "Sign On Message")
            resp = ""
            resp = wait_function()


            trash = Chr(BSAPCommon.esc) & Chr(BSAPCommon.esc)
            resp = Replace(resp, trash, Chr(BSAPCommon.esc))

            common.LogGen(resp, "Sign On Reply")


            BSAPCommon.G_Response = resp

            ' The flag is not re-evaluated inside the loop, so a True result always gives exactly
            ' two up-ack exchanges; their replies are only logged and G_Response keeps the poll
            ' reply.
            ChkSltResUp = Check_NeedPoll(resp)
            j = 0
            While ChkSltResUp And (j < 2)
                resp = BSAPCommon.G_Response
                UP_ACK_Routing()
                j = j + 1
            End While

            ' The sign-on reply, or the poll reply that replaced it, is not checked; only the
            ' version reply below decides the result.
            resp = BSAPCommon.G_Response
            ''////////complete/Sign on Message''////////////



            If 1 > 0 Then



                ' Unlike the poll and sign-on, Input is not drained before this request.
                ChkPollMsg = objBSAP.GetVersion_RTU(slave_address)


                RaiseEvent EvnCurrentStatus("GetVersion Message")
                Application.DoEvents()

                common.LogGen(ChkPollMsg, "GetVersion Message")

                RMISMain.objComm.Output = ChkPollMsg
                resp = ""

                resp = wait_function()


                BSAPCommon.G_Response = resp
                common.LogGen(resp, "Vesrion response")


                ChkSltResUp = Check_NeedPoll(resp)
                j = 0
                While ChkSltResUp And (j < 2)
                    resp = BSAPCommon.G_Response
                    UP_ACK_Routing()
                    j = j + 1
                End While

                resp = BSAPCommon.G_Response
                trash = Chr(BSAPCommon.esc) & Chr(BSAPCommon.esc)
                resp = Replace(resp, trash, Chr(BSAPCommon.esc))

                ' Shorter replies would make the Mid calls below return empty strings, which Asc
                ' does not accept.
                If Len(resp) < If(BSAPCommon.MICROFLOW, 14, 15) Then
                    Return False
                End If

                If BSAPCommon.MICROFLOW = True Then
                    BSAPCommon.version_hi = Asc(Mid(resp, 13, 1))
                    BSAPCommon.version_lo = Asc(Mid(resp, 14, 1)) 'First Charecter of version 
                Else
                    BSAPCommon.version_hi = Asc(Mid(resp, 14, 1))
                    BSAPCommon.version_lo = Asc(Mid(resp, 15, 1)) 'First Charecter of version 
                End If

                If BSAPCommon.version_hi > 0 Or BSAPCommon.version_lo > 0 Then
                    If BSAPCommon.NSB <= 1 Then
                        check_BSAP_LIVE = True
                    Else
                        check_BSAP_LIVE = False
                    End If
                Else
                    check_BSAP_LIVE = False
                End If
            Else
                check_BSAP_LIVE = False
                Exit Function
            End If

        Catch exp As Exception
            check_BSAP_LIVE = False
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Logs in with ROCCommon.ROCUname and ROCPwd; once the login is accepted it clears and reseeds
    ''' node 999999's rows, reads system variables, maps the reported type number to a product
    ''' string and ROCCommon.RocType, reads the configuration with R_getFBConfig, and fills the I/O
    ''' table for that product. On success it opens frmmain as an MDI child of RMISMain and returns
    ''' True; on failure or stop it closes the port and returns False. An exception is swallowed and
    ''' also returns False.
    ''' </summary>
    Private Function ROCOnline() As Boolean
        Dim ROC As New ROC
        Dim ds As DataSet
        Dim fcdtype As Integer
        Dim sReq As String, ds1 As DataSet, ds2 As DataSet, ds3 As DataSet
        Dim Arr_op As ArrayList
        Try
            LoginSucceed = False
            sReq = ROC.ROCLogin(ROCCommon.ROCUname, ROCCommon.ROCPwd)
            ' IsLogin makes R_ReqResp log the words Login request instead of the message, treat a
            ' reply identical to the request as a failed login, and set LastDiscard for a
            ' nine-character reply; R_ReqResp clears it after an accepted reply.
            ROCCommon.IsLogin = True
            RaiseEvent EvnCurrentStatus("Scanning...")
            Application.DoEvents()
            R_ReqResp(sReq)
            ' Opcode 255 is the reply MagnifyResponse records as NoResponse; the login is then
            ' resent with the extra argument 5.
            If ROCCommon.ROCOpCode = 255 Then

                sReq = ROC.ROCLogin(ROCCommon.ROCUname, ROCCommon.ROCPwd, 5)
                ROCCommon.IsLogin = True
                RaiseEvent EvnCurrentStatus("Scanning...")
                Application.DoEvents()
                R_ReqResp(sReq)
            End If


            common.NodeId = 999999
            common.Phone_No = ""

            Application.DoEvents()
            ' LoginSucceed is set only when MagnifyResponse handles an opcode 17 reply. It is a
            ' form field and is cleared at the start of this method, so a True from an earlier
            ' attempt does not carry over.
            If LoginSucceed And Not to_be_stop Then
                ' Clears the node's old parameter and I/O rows, then seeds a zeroed row for each
                ' system-variable parameter so the replies that follow have rows to update.
                DeleteNodePara(common.NodeId)
                InsertSystemVariable()
                sReq = ROC.ROCSystemVariable(25)
                RaiseEvent EvnCurrentStatus("FCD-System data collecting..")
                Application.DoEvents()
                ' Set before the request because MagnifyResponse looks up parameter definitions by
                ' ROCCommon.RocType; the product-specific type replaces it below.
                ROCCommon.RocType = 10
                R_ReqResp(sReq)
                'Insertion of Configuration Data..
                ds1 = DAL.MakeSelectQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & " and Pointtype=" & Constants.PtSystemVar & " and (srno= 24 or srno = 25)", "srno")

                ' Rows for system variables 24 and 25 come back sorted by srno, so the first row,
                ' read as fcdtype, is parameter 24 when it exists. With no rows, or after a stop,
                ' the port is closed and the method fails.
                If ds1.Tables(0).Rows.Count > 0 And Not to_be_stop Then

                    fcdtype = ds1.Tables(0).Rows(0).Item("last_val")
                    'Insert Configuration Data Of Node.

                    If fcdtype <> 407 Then
                        ' For every type but 407, parameter 25 is read again with an opcode 180
                        ' request, whose reply updates its seeded row.
                        Arr_op = New ArrayList
                        Arr_op.Add("25")
                        sReq = ROC.ROCOpCode180(Constants.PtSystemVar, 0, Arr_op, Nothing)
                        R_ReqResp(sReq)
                    End If


                    ' A stored value of 0 for parameter 25 sets ROCCommon.RocUsUnit and any other
                    ' value clears it; Rows(0) relies on the seeded row being present.
                    ds2 = DAL.MakeSelectQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & " and Pointtype=" & Constants.PtSystemVar & " and (srno=25)", "")
                    If ds2.Tables(0).Rows(0).Item("last_val") = 0 Then
                        ROCCommon.RocUsUnit = True
                    Else
                        ROCCommon.RocUsUnit = False
                    End If



                    ' Each known type number picks a product string and looks up its ROCtypeId by
                    ' description; 101 and 103 share one string, and an unknown number changes
                    ' neither. For type 500 the choice is provisional and is decided again after
                    ' the configuration read.
                    If fcdtype = 107 Then
                        common.Product = "FB107"
                        ds = DAL.MakeSelectQuery(Constants.TBLROCTYPES, "ROCDescription='" & common.Product & "'", "")
                        If ds.Tables(0).Rows.Count > 0 Then
                            ROCCommon.RocType = ds.Tables(0).Rows(0).Item("ROCtypeId")
                        End If

                        common.NodeName = common.Product
                    ElseIf fcdtype = 101 Or fcdtype = 103 Then
                        common.Product = "FB103"
                        ds = DAL.MakeSelectQuery(Constants.TBLROCTYPES, "ROCDescription='" & common.Product & "'", "")
                        If ds.Tables(0).Rows.Count > 0 Then
                            ROCCommon.RocType = ds.Tables(0).Rows(0).Item("ROCtypeId")
                        End If
                        common.NodeName = common.Product
                    ElseIf fcdtype = 500 Then
                        common.Product = "FB503"
                        ds = DAL.MakeSelectQuery(Constants.TBLROCTYPES, "ROCDescription='" & common.Product & "'", "")
                        If ds.Tables(0).Rows.Count > 0 Then
                            ROCCommon.RocType = ds.Tables(0).Rows(0).Item("ROCtypeId")
                        End If
                    ElseIf fcdtype = 407 Then
                        common.Product = "FB407"
                        ds = DAL.MakeSelectQuery(Constants.TBLROCTYPES, "ROCDescription='" & common.Product & "'", "")
                        If ds.Tables(0).Rows.Count > 0 Then
                            ROCCommon.RocType = ds.Tables(0).Rows(0).Item("ROCtypeId")
                        End If
                    End If
                Else
                    RMISMain.objComm.PortOpen = False
                    Return False
                End If
                ' R_getFBConfig writes the opcode 6 configuration rows that the type-500 check and
                ' the I/O builders read.
                If Not to_be_stop Then
                    R_getFBConfig()
                End If
                If fcdtype = 500 Then
                    ' For type 500, configuration parameter 18 decides: a stored value of 4 keeps
                    ' the first string and any other value selects the second. Without that row
                    ' the provisional choice stands.
                    ds3 = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id = " & common.NodeId & " and OpCode = 6 and srno = 18", "")
                    If ds3.Tables(0).Rows.Count > 0 Then
                        If ds3.Tables(0).Rows(0).Item("last_val") = 4 Then
                            common.Product = "FB503"
                            ds = DAL.MakeSelectQuery(Constants.TBLROCTYPES, "ROCDescription='" & common.Product & "'", "")
                            If ds.Tables(0).Rows.Count > 0 Then
                                ROCCommon.RocType = ds.Tables(0).Rows(0).Item("ROCtypeId")
                            End If
                            common.NodeName = common.Product
                        Else
                            common.Product = "FB504"
                            ds = DAL.MakeSelectQuery(Constants.TBLROCTYPES, "ROCDescription='" & common.Product & "'", "")
                            If ds.Tables(0).Rows.Count > 0 Then
                                ROCCommon.RocType = ds.Tables(0).Rows(0).Item("ROCtypeId")
                            End If
                        End If
                    End If
                End If
                ' NodeName follows the final product string, which also picks the I/O builder
                ' below.
                common.NodeName = common.Product
                If common.Product = "FB107" And Not to_be_stop Then
                    ' Seeds 12 rows each for module parameters 0 and 11, requests both, then
                    ' builds the I/O table from the updated values.
                    InsertModuleInfo(0, 12)
                    InsertModuleInfo(11, 12)
                    sReq = ROC.ROCModuleInformation(0, 12)
                    R_ReqResp(sReq)
                    sReq = ROC.ROCModuleInformation(11, 12)
                    R_ReqResp(sReq)
                    InsertIoLogicNum()
                ElseIf common.Product = "FB103" And Not to_be_stop Then
                    Arr_op = New ArrayList
                    Arr_op.Add("@roctypeid")
                    Arr_op.Add(ROCCommon.RocType)
                    Arr_op.Add("pointtype")
                    Arr_op.Add(Constants.PtSysFlag)
                    ds = DAL.MakeQuery(Constants.QGETPARAMETER, Arr_op)
                    ' InsertSystemFlag seeds zeroed flag rows before the opcode 167 request below,
                    ' whose reply updates them; the request's count is the number of flag
                    ' definitions, and InsertIO103 then reads flag 26.
                    InsertSystemFlag()
                    If ds.Tables(0).Rows.Count > 0 Then
                        '' For Insertion of Common Configuration data
                        sReq = ROC.ROCOpCode167(Constants.PtSysFlag, 0, ds.Tables(0).Rows.Count, 0)
                        R_ReqResp(sReq)
                        InsertIO103()
                    End If
                ElseIf common.Product = "FB503" Or common.Product = "FB504" And Not to_be_stop Then
                    InsertIO500()
                ElseIf common.Product = "FB407" And Not to_be_stop Then
                    InsertIO407()
                Else
                    RMISMain.objComm.PortOpen = False
                    Return False
                End If
                ' frmmain opens only if no stop was requested during the I/O step.
                If Not to_be_stop Then
                    frmmain.MdiParent = RMISMain
                    frmmain.Show()

                    Return True
                Else
                    RMISMain.objComm.PortOpen = False
                    Return False
                End If
            Else
                ' Reached when no opcode 17 reply came back or a stop was requested.
                RMISMain.objComm.PortOpen = False
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Seeds one row per system-variable parameter for common.NodeId in TBLROCNODEPOINTPARA, with
    ''' logic number 0, value 0 and the current time, through one DAL.InsertQuery call. Columns 0, 1
    ''' and 2 of the query result are read as parameter id, point type and srno. With no parameters
    ''' nothing is inserted.
    ''' </summary>
    Public Sub InsertSystemVariable()
        Dim Nodeid As Integer
        Dim rowcolnodepointpara As tROCNodePointPara
        Dim para As Integer
        Dim rowIndex As Integer
        Dim NodeFieldName As String
        Dim arrInsert As ArrayList
        Dim arrInsert1 As ArrayList
        Dim Count As Integer
        Dim dr As DataRow
        Dim DT As DataTable
        Dim ds As DataSet
        Dim Syspoint As Integer
        Dim sysfP As Integer
        Dim sysfSrno As Integer
        rowcolnodepointpara = New tROCNodePointPara
        arrInsert = New ArrayList
        arrInsert1 = New ArrayList
        DT = New DataTable


        Try


            arrInsert = New ArrayList
            arrInsert.Add("@pointtype")
            arrInsert.Add(Constants.PtSystemVar)
            ds = DAL.MakeQuery(Constants.QGETPARAMETERSYSTEM, arrInsert)
            If ds.Tables(0).Rows.Count > 0 Then

                DT.Columns.Add("fk_node_id")
                DT.Columns.Add("pointtype")
                DT.Columns.Add("logicnumber")
                DT.Columns.Add("srno")
                DT.Columns.Add("fk_para_id")
                DT.Columns.Add("last_val")
                DT.Columns.Add("lastupdate")
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    sysfP = ds.Tables(0).Rows(i).Item(1)
                    Syspoint = ds.Tables(0).Rows(i).Item(0)
                    sysfSrno = ds.Tables(0).Rows(i).Item(2)
                    dr = DT.NewRow
                    dr(0) = common.NodeId
                    dr(1) = sysfP
                    dr(2) = 0
                    dr(3) = sysfSrno
                    dr(4) = Syspoint
                    dr(5) = "0"
                    dr(6) = Now
                    DT.Rows.Add(dr)

                Next
                ' The template object's FieldName and ToArray go to InsertQuery with the table;
                ' its values are those of the last row built.
                rowcolnodepointpara.fk_node_id = common.NodeId
                rowcolnodepointpara.PointType = sysfP
                rowcolnodepointpara.srno = sysfSrno
                rowcolnodepointpara.logicNumber = 0
                rowcolnodepointpara.fk_Para_id = Syspoint
                rowcolnodepointpara.last_val = "0"
                rowcolnodepointpara.lastupdate = Now
                Count = DAL.InsertQuery(DT, rowcolnodepointpara.FieldName, rowcolnodepointpara.ToArray, Constants.TBLROCNODEPOINTPARA)


            End If

        Catch ex As Exception

            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Sends one ROC request, waits for a reply whose data length matches its length byte, and
    ''' hands the data to MagnifyResponse, which acts on the opcode. Callers use only its side
    ''' effects; no value is assigned. A reply is read as opcode in byte 5, data length in byte 6,
    ''' data from byte 7, with two trailing bytes left out, three once LastDiscard is set.
    ''' </summary>
    Public Function R_ReqResp(ByVal Msg As String)

        Try
            Dim ROCResponse As String
            Dim msgres As String
            Dim ROCReqBitLen As Integer
            Dim ROCReplyLen As Integer
            Dim ReplyPro As Integer
            Dim LenPack As Integer
            Dim i As Integer
            Dim IsdigitalExtra As Boolean = True
            Dim trashakansize As Integer

            Dim rescnt As Integer = 0

            ' Sends Msg again on each pass until the data length in the reply matches the length
            ' byte. An empty or short reply, &HFF in byte 5, or a mismatched length advances
            ' rescnt. After four such replies the function returns early, clears common.connected,
            ' and skips the response handling and buffer reset below.
            Do
                If rescnt > 3 Then
                    Application.DoEvents()
                    If common.connected Then
                        common.connected = False
                    End If
                    Exit Function
                End If

                If ROCCommon.IsLogin Then
                    common.LogGen("Login request", "Request ")
                Else
                    common.LogGen(Msg, "Request ")
                End If
                RMISMain.objComm.Output = Msg

                ROCResponse = wait_function()
                common.LogGen(ROCResponse, "Response")
                ' A reply under six characters has no length byte and counts as a failed pass.
                If Len(ROCResponse) < 6 Then
                    rescnt = rescnt + 1
                Else
                    ' An &HFF opcode counts once here, but the reply is still parsed, so a
                    ' well-formed one ends the loop and reaches MagnifyResponse.
                    If Asc(Mid(ROCResponse, 5, 1)) = &HFF Then
                        rescnt = rescnt + 1
                    End If
                    msgres = ROCResponse
                    ' On passes after the first parsed reply, leading characters are dropped: the
                    ' previous shortfall trashakansize when it was 1 to 15, otherwise 16.
                    If Not IsdigitalExtra Then
                        If trashakansize < 16 And trashakansize > 0 Then
                            msgres = Mid(msgres, trashakansize + 1)

                        Else
                            msgres = Mid(msgres, 17)
                        End If
                    End If
                    If Len(msgres) >= 6 Then
                        IsdigitalExtra = False
                        ReplyPro = Asc(Mid(msgres, 6, 1))
                        ROCCommon.ROCOpCode = Asc(Mid(msgres, 5, 1))
                        i = 7
                        If ROCCommon.IsLogin Then
                            If Len(ROCResponse) = 9 Then
                                ROCCommon.LastDiscard = True
                            End If
                        End If
                        ' Example: a 12-character reply with LastDiscard False gives LenPack 10
                        ' and data characters 7 to 10, four characters, so it is accepted when
                        ' byte 6 is 4; with LastDiscard set the same reply yields three.
                        If ROCCommon.LastDiscard Then
                            LenPack = Len(msgres) - 3
                        Else
                            LenPack = Len(msgres) - 2
                        End If

                        msgres = Mid(msgres, 7, Math.Max(LenPack - i + 1, 0))
                        ROCReqBitLen = Len(msgres)
                    End If
                    If ROCReqBitLen = ReplyPro Then
                        Exit Do
                    End If
                    ' The gap between the promised and received length sets how much the next pass
                    ' trims.
                    trashakansize = ReplyPro - Len(msgres)
                    ' Counts the pass unless the &HFF check above already did, so each failed pass
                    ' adds exactly one.
                    If Asc(Mid(ROCResponse, 5, 1)) <> &HFF Then
                        rescnt = rescnt + 1
                    End If
                End If
            Loop
            ' A reply identical to the request during login is taken as a failed login and not
            ' decoded.
            If Msg = ROCResponse And ROCCommon.IsLogin Then
                LoginSucceed = False
            Else
                MagnifyResponse(msgres)
            End If
            ' Reached only after an accepted reply; when the loop gives up, IsLogin stays set.
            ROCCommon.IsLogin = False
            ' Zeroing both buffer counts discards anything left in the port before the next
            ' request.
            RMISMain.objComm.InBufferCount = 0
            RMISMain.objComm.OutBufferCount = 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' When byte 5, after collapsing doubled esc characters, equals 134, this sends a new poll,
    ''' stores its reply in BSAPCommon.G_Response and returns True. Otherwise it returns False and
    ''' leaves G_Response unchanged, as it does for a reply shorter than five characters.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Dim slRes As String
        Dim ChkSltRes As String
        Dim Msg As String
        Try
            Dim trash As String
            trash = Chr(BSAPCommon.esc) & Chr(BSAPCommon.esc)
            ' Response is passed ByVal, so collapsing and replacing it here leaves the caller's
            ' string unchanged.
            Response = Replace(Response, trash, Chr(BSAPCommon.esc))
            Msg = Mid(Response, 5, 1)
            If Msg <> "" AndAlso Asc(Msg) = 134 Then
                ChkSltRes = objBSAP.POLL_RTU_New(BSAPCommon.slaveaddress)
                common.LogGen(ChkSltRes, "Check need Pol Req")
                RMISMain.objComm.Output = ChkSltRes
                Response = ""
                Response = wait_function()
                common.LogGen(Response, "Check need Pol Response")
                BSAPCommon.G_Response = Response
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Sends one up-ack message for the current slave address and waits for the reply, which is
    ''' only logged; BSAPCommon.G_Response is not touched, so callers keep reading the reply
    ''' Check_NeedPoll stored. Exceptions propagate to the caller.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Dim ChkSltRes As String

        Try

            ChkSltRes = objBSAP.POLL_RTU_UpAck(BSAPCommon.slaveaddress)
            common.LogGen(ChkSltRes, "Up Ack Request")
            RMISMain.objComm.Output = ChkSltRes
            Dim resp As String = ""
            resp = wait_function()
            common.LogGen(resp, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConnect.Click
        SubConnect()

    End Sub
    ''' <summary>
    ''' Runs one full search from the Connect button or the timer: it stops the timer so it cannot
    ''' start a second search, disables Connect and Close, shows the wait cursor, runs DirectCOM,
    ''' and reports a message when it fails. Close is re-enabled before Me.Close because the
    ''' FormClosing handler refuses to close while it is disabled. The dialog closes whether or not
    ''' a unit was found; on success the main window is already open.
    ''' </summary>
    Private Sub SubConnect()
        Timer1.Stop()
        BtnConnect.Enabled = False
        BtnClose.Enabled = False
        Me.UseWaitCursor = True
        Application.DoEvents()
        ' On failure, to_be_stop holds the value left by the last port checked, which chooses
        ' between the two messages.
        If DirectCOM() = True Then

        ElseIf Not to_be_stop Then
            MsgBox("No RTU found")
        Else
            MsgBox("Cancelled by User")
        End If
        Me.UseWaitCursor = False


        BtnClose.Enabled = True
        BtnConnect.Enabled = True
        Me.Close()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        txt_status.Text = ""
    End Sub

    Private Sub cmbProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Click

    End Sub

    Private Sub cmbProduct_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.LostFocus

    End Sub

    ''' <summary>
    ''' Handles both cmbBrand and cmbCOM, so changing the selected port also reloads the product
    ''' list from the selected brand.
    ''' </summary>
    Private Sub cmbBrand_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBrand.SelectedValueChanged, cmbCOM.SelectedValueChanged
        FillProduct()
    End Sub
    ''' <summary>
    ''' Decodes the data part of a ROC reply according to ROCCommon.ROCOpCode, which the caller set
    ''' from the reply: opcode 6 inserts configuration rows into TBLROCNODEOPPARA, opcodes 167 and
    ''' 180 update existing rows in TBLROCNODEPOINTPARA, opcode 17 sets LoginSucceed, and opcode 255
    ''' sets ROCCommon.NoResponse. NoResponse is cleared at the start of every call. Parameter
    ''' definitions are looked up by ROCCommon.RocType, so that must be set first.
    ''' </summary>
    Public Sub MagnifyResponse(ByVal Res As String)
        Dim TempArray(100) As String
        Dim ArrSrno(100) As Integer
        Dim arrFLeng(100) As Integer
        Dim arrFType(100) As Integer
        Dim arrFSrno(100) As Integer
        Dim ArrFparaId(100) As Integer
        Dim ArrStr(500) As String
        Dim arrInsert As ArrayList
        Dim count As Integer
        Dim TotalLength As Integer
        Dim ResPrg As String
        Dim DS As DataSet
        Dim dr() As DataRow
        Dim DT As DataTable
        Dim drNew As DataRow
        Dim i As Integer
        Dim k As Integer
        Dim Result As Object
        Dim F As Integer
        Dim rowcolNodeOpPara As tROCNodeOpPara
        Dim rowcolNodePointpara As tROCNodePointPara

        Dim Pointtype As Integer
        Dim LogicNumber As Integer
        Dim Srno As Integer
        Dim DatAftDec As Integer
        Try
            ResPrg = Res
            ROCCommon.NoResponse = False
            If ROCCommon.ROCOpCode = 6 Then

                arrInsert = New ArrayList
                arrInsert.Add("@ROCType")
                arrInsert.Add(ROCCommon.RocType)
                arrInsert.Add("@opcode")
                arrInsert.Add(ROCCommon.ROCOpCode)
                ' The definitions for opcode 6 and this unit type give the parameter count and the
                ' layout MagnifyOpCode6 uses to split the reply into one string per parameter.
                DS = DAL.MakeQuery(Constants.QOPPARALENGTH, arrInsert)
                If DS.Tables(0).Rows.Count > 0 Then
                    ROCCommon.ROCTotPara = DS.Tables(0).Rows.Count
                    ArrStr = obj.MagnifyOpCode6(ResPrg, DS)

                End If


                DT = New DataTable
                DT.Columns.Add("fk_node_id")
                DT.Columns.Add("opcode")
                DT.Columns.Add("srno")
                DT.Columns.Add("fk_opPara_id")
                DT.Columns.Add("last_val")
                DT.Columns.Add("lastupdate")

                ' Row F pairs the F-th definition with the F-th decoded string; the rows go in one
                ' bulk insert, which is why R_getFBConfig deletes the node's old rows beforehand.
                For F = 0 To DS.Tables(0).Rows.Count - 1
                    drNew = DT.NewRow
                    drNew(0) = common.NodeId
                    drNew(1) = 6
                    drNew(2) = CInt(DS.Tables(0).Rows(F).Item("parameter_no"))
                    drNew(3) = CInt(DS.Tables(0).Rows(F).Item("Pk_opPara_id").ToString)
                    drNew(4) = ArrStr(F)
                    drNew(5) = Now
                    DT.Rows.Add(drNew)

                Next

                If DS.Tables(0).Rows.Count > 0 Then
                    rowcolNodeOpPara = New tROCNodeOpPara
                    rowcolNodeOpPara.pk_nodeOpPara_id = 0
                    rowcolNodeOpPara.fk_node_id = common.NodeId
                    rowcolNodeOpPara.opcode = 6
                    ' F equals the row count after the loop, so F - 1 is the last row, used for
                    ' the template object.
                    rowcolNodeOpPara.srno = CInt(DS.Tables(0).Rows(F - 1).Item("parameter_no").ToString)
                    rowcolNodeOpPara.fk_opPara_id = CInt(DS.Tables(0).Rows(F - 1).Item("pk_opPara_id").ToString)
                    rowcolNodeOpPara.last_val = ArrStr(F - 1)
                    rowcolNodeOpPara.lastupdate = Now
                    count = DAL.InsertQuery(DT, rowcolNodeOpPara.FieldName, rowcolNodeOpPara.ToArray, Constants.TBLROCNODEOPPARA)
                End If

            ElseIf ROCCommon.ROCOpCode = 167 Then
                ' Opcode 167 data starts with point type, logic number, then two bytes used as the
                ' loop's end and start, followed by the values.
                Pointtype = Asc(Mid(Res, 1, 1))
                LogicNumber = Asc(Mid(Res, 2, 1))
                Srno = Asc(Mid(Res, 3, 1))
                DatAftDec = Asc(Mid(Res, 4, 1))
                Res = Mid(Res, 5)
                arrInsert = New ArrayList
                arrInsert.Add("@roctypeid")
                arrInsert.Add(ROCCommon.RocType)
                arrInsert.Add("@pointtype")
                arrInsert.Add(Pointtype)
                DS = DAL.MakeQuery(Constants.QGETPARAMETER, arrInsert)
                TempArray = obj.MagnifyResponseOpcode167(Res, DS, Srno, DatAftDec)

                ' Parameters DatAftDec up to Srno - 1 are updated, each taking TempArray at its
                ' own parameter number; with Srno 5 and DatAftDec 2 that is parameters 2, 3 and 4.
                ' A parameter with no definition row makes dr(0) throw, which propagates.
                For F = DatAftDec To Srno - 1
                    dr = DS.Tables(0).Select("parameter=" & F & "")

                    rowcolNodePointpara = New tROCNodePointPara
                    rowcolNodePointpara.pk_nodePointPara_id = 0
                    rowcolNodePointpara.fk_node_id = common.NodeId
                    rowcolNodePointpara.PointType = Pointtype
                    rowcolNodePointpara.logicNumber = LogicNumber
                    rowcolNodePointpara.srno = F
                    rowcolNodePointpara.fk_Para_id = dr(0).Item("parameterid")
                    rowcolNodePointpara.last_val = TempArray(F)
                    rowcolNodePointpara.lastupdate = Now

                    ' Updates the seeded row matching node, point type, logic number and srno; the
                    ' Insert helpers create those rows beforehand.
                    k = DAL.MakeUpdateQuery(Constants.TBLROCNODEPOINTPARA, rowcolNodePointpara.FieldName, rowcolNodePointpara.ToArray, "fk_node_id=" & common.NodeId & " and pointtype=" & rowcolNodePointpara.PointType & " and logicnumber=" & rowcolNodePointpara.logicNumber & " and srno=" & rowcolNodePointpara.srno & "")

                Next
            ElseIf ROCCommon.ROCOpCode = 17 Then

                LoginSucceed = True
            ElseIf ROCCommon.ROCOpCode = 180 Then

                ' Opcode 180 data starts with an entry count, capped at 101 so the 101-element
                ' arrays are not overrun. Each entry is three bytes, read as point type, logic
                ' number and parameter, followed by a value whose length comes from the definition
                ' lookup.
                Pointtype = Asc(Mid(Res, 1, 1))
                If Pointtype > arrFType.Length Then
                    Pointtype = arrFType.Length
                End If
                Res = Mid(Res, 2)
                For F = 0 To Pointtype - 1
                    arrFType(F) = Asc(Mid(Res, 1, 1))
                    ArrSrno(F) = Asc(Mid(Res, 2, 1))
                    arrFSrno(F) = Asc(Mid(Res, 3, 1))

                    arrInsert = New ArrayList
                    arrInsert.Add("@roctypeid")
                    arrInsert.Add(ROCCommon.RocType)
                    arrInsert.Add("@pointtype")
                    arrInsert.Add(arrFType(F))
                    arrInsert.Add("@srno")
                    arrInsert.Add(arrFSrno(F))
                    DS = DAL.MakeQuery(Constants.QPOINTPARALENGTH, arrInsert)
                    ' A parameter with no definition stops the parsing, and only the entries
                    ' before it are written.
                    If DS.Tables(0).Rows.Count > 0 Then
                        ArrFparaId(F) = DS.Tables(0).Rows(0).Item("parameterid")
                        arrFLeng(F) = DS.Tables(0).Rows(0).Item("length")
                        Res = Mid(Res, 4)
                        TempArray(F) = obj.MagnifyResponseOpcode180(Res, DS)
                    Else
                        Pointtype = F
                        Exit For
                    End If
                    ' Skips the value just decoded so Res starts at the next entry; an entry whose
                    ' length is 4 takes 3 header plus 4 value characters.
                    Res = Mid(Res, arrFLeng(F) + 1)
                Next

                For F = 0 To Pointtype - 1
                    rowcolNodePointpara = New tROCNodePointPara
                    rowcolNodePointpara.pk_nodePointPara_id = 0
                    rowcolNodePointpara.fk_node_id = common.NodeId
                    rowcolNodePointpara.PointType = arrFType(F)
                    rowcolNodePointpara.srno = arrFSrno(F)
                    rowcolNodePointpara.logicNumber = ArrSrno(F)
                    rowcolNodePointpara.fk_Para_id = ArrFparaId(F)
                    rowcolNodePointpara.last_val = TempArray(F)
                    rowcolNodePointpara.lastupdate = Now
                    count = DAL.MakeUpdateQuery(Constants.TBLROCNODEPOINTPARA, rowcolNodePointpara.FieldName, rowcolNodePointpara.ToArray, "fk_node_id=" & common.NodeId & " and pointtype=" & rowcolNodePointpara.PointType & " and logicnumber=" & rowcolNodePointpara.logicNumber & " and srno=" & rowcolNodePointpara.srno & "")

                Next
            ElseIf ROCCommon.ROCOpCode = 255 Then
                ' InsertIO407's probing reads this flag as no point at the probed logic number.
                ROCCommon.NoResponse = True
            End If
        Catch ex As Exception

            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Deletes every row for the node from the op-parameter, point-parameter and existing-I/O
    ''' tables; the results are not used. ROCOnline calls it before seeding so a repeat connection
    ''' under the same node id starts from empty tables for that node.
    ''' </summary>
    Public Sub DeleteNodePara(ByVal nodeid As Integer)
        Try
            Dim oProj As Object = DAL.MakeDeleteQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & nodeid & "")
            Dim oPoin As Object = DAL.MakeDeleteQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & nodeid & "")
            Dim oio As Object = DAL.MakeDeleteQuery(Constants.TBLROCEXISTIOLOGICNUM, "fk_node_id=" & nodeid & "")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Requests the unit's configuration with obj.ROCConfiguration and, once a reply's data length
    ''' matches its length byte, sets common.connected, deletes the node's old op-parameter rows and
    ''' passes the data to MagnifyResponse, which inserts fresh rows when the reply opcode is 6.
    ''' Parsing follows R_ReqResp: opcode in byte 5, length in byte 6, data from byte 7 with two or
    ''' three trailing bytes left out. Callers use only its side effects.
    ''' </summary>
    Public Function R_getFBConfig() As Boolean
        Dim ROCResponse As String
        Dim ROCReqBitLen As Integer
        Dim ROCReplyLen As Integer
        Dim ReplyPro As Integer
        Dim LenPack As Integer
        Dim i As Integer
        Dim IsdigitalExtra As Boolean = True
        Dim trashakansize As Integer
        Dim Msgconfig As String
        Dim junk As String
        Dim msgres As String
        Dim rescnt As Integer = 0

        Try
            ' Every pass counts here, so the configuration request goes out at most four times,
            ' and unlike R_ReqResp an &HFF reply is not parsed. On giving up, common.connected is
            ' cleared and no opcode 6 rows are written.
            Do
                If rescnt > 3 Then
                    Application.DoEvents()
                    If common.connected Then
                        common.connected = False
                    End If
                    Exit Function
                End If

                ' Reads and discards pending input before each request.
                junk = RMISMain.objComm.Input

                Msgconfig = obj.ROCConfiguration()
                ROCResponse = ""

                common.LogGen(Msgconfig, "Request ")
                RMISMain.objComm.Output = Msgconfig

                junk = ""
                junk = wait_function()
                ROCResponse = ""
                common.LogGen(junk, "Response ")
                msgres = junk
                If Len(junk) >= 6 Then
                    If Asc(Mid(junk, 5, 1)) <> &HFF Then
                        If Not IsdigitalExtra Then
                            If trashakansize < 16 And trashakansize > 0 Then
                                msgres = Mid(msgres, trashakansize + 1)

                            Else
                                msgres = Mid(msgres, 17)
                            End If
                        End If
                        If Len(msgres) >= 6 Then
                            IsdigitalExtra = False
                            ReplyPro = Asc(Mid(msgres, 6, 1))
                            ROCCommon.ROCOpCode = Asc(Mid(msgres, 5, 1))
                            i = 7

                            ' Clears IsLogin itself, since this loop does not pass through
                            ' R_ReqResp's reset.
                            If ROCCommon.IsLogin Then
                                If Len(junk) = 9 Then
                                    ROCCommon.LastDiscard = True
                                End If
                                ROCCommon.IsLogin = False
                            End If
                            If ROCCommon.LastDiscard Then
                                LenPack = Len(msgres) - 3
                            Else
                                LenPack = Len(msgres) - 2
                            End If
                            msgres = Mid(msgres, 7, Math.Max(LenPack - i + 1, 0))
                            ROCReqBitLen = Len(msgres)
                        End If
                        If ROCReqBitLen = ReplyPro Then
                            Exit Do
                        End If
                        trashakansize = ReplyPro - Len(msgres)
                    End If
                End If
                rescnt = rescnt + 1
            Loop
            common.connected = True
            ' Deleting first keeps the opcode 6 insert in MagnifyResponse from adding a second set
            ' of rows for the node.
            Call DAL.MakeDeleteQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & "")
            MagnifyResponse(msgres)

            RMISMain.objComm.InBufferCount = 0
            RMISMain.objComm.OutBufferCount = 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Seeds no_of_modules zeroed rows, logic numbers 0 to no_of_modules - 1, for one point-type-20
    ''' parameter of the current ROC type, so that a later module-information reply can update them.
    ''' ROCOnline calls it for parameters 0 and 11 with 12 modules each, giving 24 rows. A parameter
    ''' number with no definition makes dr(0) throw, which propagates.
    ''' </summary>
    Public Sub InsertModuleInfo(ByVal para_no As Integer, ByVal no_of_modules As Integer)

        Dim Nodeid As Integer
        Dim rowcolnodepointpara As tROCNodePointPara
        Dim para As Integer
        Dim rowIndex As Integer
        Dim NodeFieldName As String
        Dim arrInsert As ArrayList
        Dim arrInsert1 As ArrayList
        Dim Count As Integer
        Dim dr() As DataRow
        Dim DT As DataTable
        Dim ds As DataSet
        Dim PointType As Integer
        Dim logicNum As Integer
        Dim Srno As Integer
        Dim drNew As DataRow
        rowcolnodepointpara = New tROCNodePointPara
        arrInsert = New ArrayList
        arrInsert1 = New ArrayList
        DT = New DataTable


        Try

            arrInsert = New ArrayList
            arrInsert.Add("@roctypeid")
            arrInsert.Add(ROCCommon.RocType)
            arrInsert.Add("@pointtype")
            arrInsert.Add(20)
            ds = DAL.MakeQuery(Constants.QGETPARAMETER, arrInsert)

            ' Columns 0, 1 and 2 of the definition row are read as parameter id, point type and
            ' srno.
            dr = ds.Tables(0).Select("parameter = " & para_no & "")
            para = dr(0).Item(0)
            PointType = dr(0).Item(1)
            Srno = dr(0).Item(2)
            DT.Columns.Add("fk_node_id")
            DT.Columns.Add("pointtype")
            DT.Columns.Add("logicnumber")
            DT.Columns.Add("srno")
            DT.Columns.Add("fk_para_id")
            DT.Columns.Add("last_val")
            DT.Columns.Add("lastupdate")

            For logicNum = 0 To no_of_modules - 1
                drNew = DT.NewRow
                drNew(0) = common.NodeId
                drNew(1) = PointType
                drNew(2) = logicNum
                drNew(3) = Srno
                drNew(4) = para
                drNew(5) = "0"
                drNew(6) = Now
                DT.Rows.Add(drNew)

            Next


            rowcolnodepointpara.fk_node_id = common.NodeId
            rowcolnodepointpara.PointType = PointType
            rowcolnodepointpara.srno = Srno
            rowcolnodepointpara.logicNumber = 0
            rowcolnodepointpara.fk_Para_id = para
            rowcolnodepointpara.last_val = "0"
            rowcolnodepointpara.lastupdate = Now
            Count = DAL.InsertQuery(DT, rowcolnodepointpara.FieldName, rowcolnodepointpara.ToArray, Constants.TBLROCNODEPOINTPARA)
        Catch ex As Exception

            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Builds the I/O list in TBLROCEXISTIOLOGICNUM for the current node from stored module data.
    ''' For each point-type-20 module whose srno 0 value is 23, 25 or 29, the same module's srno 11
    ''' value becomes a bit string through obj.MagnifyIO, is reversed, and each position is mapped
    ''' to an I/O name whose logic number comes from TBLROCLOGICNUMBER. Common slot -1 points and
    ''' meter, MVS, PID and soft points counted by opcode 6 parameters 4, 39, 6 and 16 follow, all
    ''' inserted in one call.
    ''' </summary>
    Public Sub InsertIoLogicNum()
        Dim bit_val As String
        Dim dr() As DataRow
        Dim DSMR As DataSet
        Dim DS As DataSet
        Dim dtLogicNumber As DataTable
        Dim Nodeid As Integer
        Dim arrSlotIO(10) As String
        Dim k As Integer
        Dim dr1 As DataSet
        Dim i As Integer
        Dim Result As Object
        Dim p As Integer
        Dim MR As DataSet
        Dim MR1 As DataSet
        Dim drMR As DataSet
        Dim SR6 As DataSet
        Dim drNew As DataRow
        Dim type As Integer
        Dim logicNum As Integer
        Dim srno As Integer
        Dim OPNo As String
        Dim ioname As String
        Dim r As DataSet
        Dim sysinfo As DataSet
        Dim pid As Integer
        Dim Count As Integer
        Dim soft As Integer
        Dim rowcolExIoLogicNum As tROCExistIOLogicNum
        Try

            DS = DAL.MakeSelectQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id= " & common.NodeId & " and pointtype=20 and srno=0 and (last_val = '23' or last_val = '25'  or last_val = '29' )", "logicnumber")
            ' with AI1 then slot 2 total no of Io in quary  given channel 
            DSMR = DAL.MakeSelectQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id= " & common.NodeId & " and pointtype=20 and srno=11", "logicnumber")
            Nodeid = common.NodeId

            dtLogicNumber = New DataTable
            dtLogicNumber.Columns.Add("fk_node_id")
            dtLogicNumber.Columns.Add("pointtype")
            dtLogicNumber.Columns.Add("type")
            dtLogicNumber.Columns.Add("logicnumber")
            dtLogicNumber.Columns.Add("slotno")
            dtLogicNumber.Columns.Add("ROCTypeID")
            dtLogicNumber.Columns.Add("IOname")
            For i = 0 To DS.Tables(0).Rows.Count - 1
                ' Each module's srno 11 row is found by the same logic number; a module without
                ' one makes dr(0) throw.
                p = DS.Tables(0).Rows(i).Item("logicNumber").ToString
                dr = DSMR.Tables(0).Select("logicnumber=" & p & "")
                bit_val = obj.MagnifyIO(dr(0).Item("last_val"))
                bit_val = StrReverse(bit_val)
                ' The slot number is the module's logic number minus 4, so module 4 is slot 0 and
                ' module 5 is slot 1.
                srno = (DS.Tables(0).Rows(i).Item("logicnumber")) - 4

                ' Slot 0 drops the first two characters of the reversed string and uses the
                ' six-position mapping; other slots use the eight-position mapping.
                If srno = 0 Then
                    bit_val = Mid(bit_val, 3)
                    arrSlotIO = findSlotWiseIO(bit_val)
                Else
                    arrSlotIO = findSlotWiseIO1(bit_val)
                End If

                ' Loops over the shorter of the bit string and the array, skipping positions the
                ' mapping left empty. Example: a reversed string starting 0 then 1 gives AI1 and
                ' DI2, read as name AI number 1 and name DI number 2.
                For k = 0 To Math.Min(Len(bit_val), arrSlotIO.Length) - 1
                    If String.IsNullOrEmpty(arrSlotIO(k)) Then Continue For
                    ioname = Mid(arrSlotIO(k), 1, 2)
                    logicNum = Mid(arrSlotIO(k), 3, 1)

                    ' The lookup matches name, number, slot and ROC type; the first row's logic
                    ' number and name are stored, and no match makes Rows(0) throw.
                    dr1 = DAL.MakeSelectQuery(Constants.TBLROCLOGICNUMBER, "description='" & ioname & "'" & " and srno=" & logicNum & " and slotno=" & srno & " and ROCtypeid=" & ROCCommon.RocType & "", "")
                    ' Only the five names produced by findSlotWiseIO and findSlotWiseIO1 are
                    ' mapped to point types.
                    If ioname = "AI" Then
                        type = Constants.PtAI
                    ElseIf ioname = "AO" Then
                        type = Constants.PtAO
                    ElseIf ioname = "DI" Then
                        type = Constants.PtDI
                    ElseIf ioname = "DO" Then
                        type = Constants.PtDO
                    ElseIf ioname = "PI" Then
                        type = Constants.PtPI
                    End If

                    p = dr1.Tables(0).Rows(0).Item("logicNumber").ToString
                    drNew = dtLogicNumber.NewRow
                    drNew(0) = Nodeid
                    drNew(1) = type
                    drNew(2) = ioname
                    drNew(3) = p
                    drNew(4) = srno
                    drNew(5) = ROCCommon.RocType
                    drNew(6) = dr1.Tables(0).Rows(0).Item("name").ToString
                    dtLogicNumber.Rows.Add(drNew)


                Next
            Next
            ' Rows with slot -1 are the points every unit of this ROC type has, copied as they
            ' are.
            r = DAL.MakeSelectQuery(Constants.TBLROCLOGICNUMBER, "Roctypeid=" & ROCCommon.RocType & " and slotno=-1", "")
            ' For Insertion of common configuration for Node.

            For i = 0 To r.Tables(0).Rows.Count - 1
                drNew = dtLogicNumber.NewRow
                drNew(0) = Nodeid
                drNew(1) = r.Tables(0).Rows(i).Item("pointtype")
                drNew(2) = r.Tables(0).Rows(i).Item("description")
                drNew(3) = r.Tables(0).Rows(i).Item("logicnumber")
                drNew(4) = r.Tables(0).Rows(i).Item("slotno")
                drNew(5) = ROCCommon.RocType
                drNew(6) = r.Tables(0).Rows(i).Item("name").ToString
                dtLogicNumber.Rows.Add(drNew)
            Next


            ' Opcode 6 parameter 4 gives the meter count; a count of 3 adds logic numbers 0 to 2
            ' named Meter #1 to Meter #3 in slot 0.
            MR = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
            ' for insertion of multi tron meter as per there no..
            If MR.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MR = MR.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_MR - 1
                    drNew = dtLogicNumber.NewRow
                    drNew(0) = Nodeid
                    drNew(1) = Constants.PtMRV
                    drNew(2) = "MR"
                    drNew(3) = i
                    drNew(4) = 0
                    drNew(5) = ROCCommon.RocType
                    drNew(6) = "Meter #" & i + 1 & ""
                    dtLogicNumber.Rows.Add(drNew)
                Next
            End If
            ' Parameter 39 gives the MVS count, added the same way.
            MR1 = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=39", "")
            ' for insertion of multi tron meter as per there no..
            If MR1.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MVS = MR1.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_MVS - 1
                    drNew = dtLogicNumber.NewRow
                    drNew(0) = Nodeid
                    drNew(1) = Constants.PtMVS
                    drNew(2) = "MVS"
                    drNew(3) = i
                    drNew(4) = 0
                    drNew(5) = ROCCommon.RocType
                    drNew(6) = "MVS " & i + 1 & ""
                    dtLogicNumber.Rows.Add(drNew)
                Next
            End If
            ' Parameter 6 gives the PID count.
            drMR = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=6", "")
            ' for insertion of multi tron meter as per there no..
            If drMR.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_PID = drMR.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_PID - 1
                    drNew = dtLogicNumber.NewRow
                    drNew(0) = Nodeid
                    drNew(1) = Constants.PtPID
                    drNew(2) = "PID"
                    drNew(3) = i
                    drNew(4) = 0
                    drNew(5) = ROCCommon.RocType
                    drNew(6) = "PID #" & i + 1 & ""
                    dtLogicNumber.Rows.Add(drNew)
                Next
            End If
            ' Parameter 16 gives the soft point count.
            SR6 = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=16", "")
            ' for insertion of SoftPoint as per there no..

            If SR6.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_SFP = SR6.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_SFP - 1
                    drNew = dtLogicNumber.NewRow
                    drNew(0) = common.NodeId
                    drNew(1) = Constants.PtSFT
                    drNew(2) = "SOFT"
                    drNew(3) = i
                    drNew(4) = 0
                    drNew(5) = ROCCommon.RocType
                    drNew(6) = "Soft Point " & i + 1 & ""
                    dtLogicNumber.Rows.Add(drNew)
                Next
            End If
            ' The template carries zero and empty values; the rows themselves come from
            ' dtLogicNumber.
            rowcolExIoLogicNum = New tROCExistIOLogicNum
            rowcolExIoLogicNum.pk_IO = 0
            rowcolExIoLogicNum.fk_node_id = 0
            rowcolExIoLogicNum.type = ""
            rowcolExIoLogicNum.logicnumber = 0
            rowcolExIoLogicNum.slotno = 0
            rowcolExIoLogicNum.Roctypeid = 0
            rowcolExIoLogicNum.Ioname = ""
            Count = DAL.InsertQuery(dtLogicNumber, rowcolExIoLogicNum.fieldname, rowcolExIoLogicNum.toarray, Constants.TBLROCEXISTIOLOGICNUM)
        Catch ex As Exception
            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Seeds zeroed system-flag rows for common.NodeId, one per flag parameter defined for
    ''' ROCCommon.RocType, in one insert, in the same way as InsertSystemVariable but querying by
    ''' ROC type. ROCOnline calls it before the opcode 167 request whose reply updates these rows
    ''' and before InsertIO103 reads flag 26.
    ''' </summary>
    Public Sub InsertSystemFlag()
        Dim Nodeid As Integer
        Dim rowcolnodepointpara As tROCNodePointPara
        Dim para As Integer
        Dim rowIndex As Integer
        Dim NodeFieldName As String
        Dim arrInsert As ArrayList
        Dim arrInsert1 As ArrayList
        Dim Count As Integer
        Dim dr As DataRow
        Dim DT As DataTable
        Dim ds As DataSet
        Dim Syspoint As Integer
        Dim sysfP As Integer
        Dim sysfSrno As Integer
        rowcolnodepointpara = New tROCNodePointPara
        arrInsert = New ArrayList
        arrInsert1 = New ArrayList
        DT = New DataTable


        Try


            arrInsert = New ArrayList
            arrInsert.Add("@roctypeid")
            arrInsert.Add(ROCCommon.RocType)
            arrInsert.Add("@pointtype")
            arrInsert.Add(Constants.PtSysFlag)
            ds = DAL.MakeQuery(Constants.QGETPARAMETER, arrInsert)
            If ds.Tables(0).Rows.Count > 0 Then

                DT.Columns.Add("fk_node_id")
                DT.Columns.Add("pointtype")
                DT.Columns.Add("logicnumber")
                DT.Columns.Add("srno")
                DT.Columns.Add("fk_para_id")
                DT.Columns.Add("last_val")
                DT.Columns.Add("lastupdate")
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    sysfP = ds.Tables(0).Rows(i).Item(1)
                    Syspoint = ds.Tables(0).Rows(i).Item(0)
                    sysfSrno = ds.Tables(0).Rows(i).Item(2)
                    dr = DT.NewRow
                    dr(0) = common.NodeId
                    dr(1) = sysfP
                    dr(2) = 0
                    dr(3) = sysfSrno
                    dr(4) = Syspoint
                    dr(5) = "0"
                    dr(6) = Now
                    DT.Rows.Add(dr)

                Next
                rowcolnodepointpara.fk_node_id = common.NodeId
                rowcolnodepointpara.PointType = sysfP
                rowcolnodepointpara.srno = sysfSrno
                rowcolnodepointpara.logicNumber = 0
                rowcolnodepointpara.fk_Para_id = Syspoint
                rowcolnodepointpara.last_val = "0"
                rowcolnodepointpara.lastupdate = Now
                Count = DAL.InsertQuery(DT, rowcolnodepointpara.FieldName, rowcolnodepointpara.ToArray, Constants.TBLROCNODEPOINTPARA)


            End If

        Catch ex As Exception

            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Maps the first six characters of a bit string to I/O names for slot 0: a 0 or 1 at each
    ''' position picks one of two names, except position 4, which only gives DO2 for 0. A position
    ''' with another digit stays Nothing and the caller skips it. Example: 010011 gives AI1, DI2,
    ''' AO1, DO2, DI3, DI4.
    ''' </summary>
    Public Function findSlotWiseIO(ByVal bit_val As String) As String()
        Dim arrInOutNumber(10) As String
        Try
            If Mid(bit_val, 1, 1) = 0 Then
                arrInOutNumber(0) = "AI1"
            ElseIf Mid(bit_val, 1, 1) = 1 Then
                arrInOutNumber(0) = "DI1"
            End If
            If Mid(bit_val, 2, 1) = 0 Then
                arrInOutNumber(1) = "AI2"
            ElseIf Mid(bit_val, 2, 1) = 1 Then
                arrInOutNumber(1) = "DI2"
            End If
            If Mid(bit_val, 3, 1) = 0 Then
                arrInOutNumber(2) = "AO1"
            ElseIf Mid(bit_val, 3, 1) = 1 Then
                arrInOutNumber(2) = "DO1"

            End If
            If Mid(bit_val, 4, 1) = 0 Then
                arrInOutNumber(3) = "DO2"
            End If

            If Mid(bit_val, 5, 1) = 0 Then
                arrInOutNumber(4) = "PI1"
            ElseIf Mid(bit_val, 5, 1) = 1 Then
                arrInOutNumber(4) = "DI3"

            End If
            If Mid(bit_val, 6, 1) = 0 Then
                arrInOutNumber(5) = "PI2"
            ElseIf Mid(bit_val, 6, 1) = 1 Then
                arrInOutNumber(5) = "DI4"

            End If
            Return arrInOutNumber

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Maps up to eight characters for slots other than 0: position n gives AIn for 0 and DIn for
    ''' 1. Example: 1100 gives DI1, DI2, AI3, AI4.
    ''' </summary>
    Public Function findSlotWiseIO1(ByVal bit_val As String) As String()
        Dim arrInOutNumber(10) As String
        Try
            If Mid(bit_val, 1, 1) = 0 Then
                arrInOutNumber(0) = "AI1"
            ElseIf Mid(bit_val, 1, 1) = 1 Then
                arrInOutNumber(0) = "DI1"
            End If
            If Mid(bit_val, 2, 1) = 0 Then
                arrInOutNumber(1) = "AI2"
            ElseIf Mid(bit_val, 2, 1) = 1 Then
                arrInOutNumber(1) = "DI2"
            End If
            If Mid(bit_val, 3, 1) = 0 Then
                arrInOutNumber(2) = "AI3"
            ElseIf Mid(bit_val, 3, 1) = 1 Then
                arrInOutNumber(2) = "DI3"

            End If
            If Mid(bit_val, 4, 1) = 0 Then
                arrInOutNumber(3) = "AI4"
            ElseIf Mid(bit_val, 4, 1) = 1 Then
                arrInOutNumber(3) = "DI4"
            End If

            If Mid(bit_val, 5, 1) = 0 Then
                arrInOutNumber(4) = "AI5"
            ElseIf Mid(bit_val, 5, 1) = 1 Then
                arrInOutNumber(4) = "DI5"

            End If
            If Mid(bit_val, 6, 1) = 0 Then
                arrInOutNumber(5) = "AI6"
            ElseIf Mid(bit_val, 6, 1) = 1 Then
                arrInOutNumber(5) = "DI6"

            End If
            If Mid(bit_val, 7, 1) = 0 Then
                arrInOutNumber(6) = "AI7"
            ElseIf Mid(bit_val, 7, 1) = 1 Then
                arrInOutNumber(6) = "DI7"

            End If
            If Mid(bit_val, 8, 1) = 0 Then
                arrInOutNumber(7) = "AI8"
            ElseIf Mid(bit_val, 8, 1) = 1 Then
                arrInOutNumber(7) = "DI8"

            End If

            Return arrInOutNumber

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Builds the I/O list for types 101 and 103: it reads system flag 26, converts it with
    ''' obj.bin_8_bit, and picks I/O names from characters 3, 4, 6, 7 and 8, always adding DO2. Each
    ''' name's logic number comes from the slot 0 rows of TBLROCLOGICNUMBER. Common slot -1 points
    ''' and meter, MVS and PID counts from opcode 6 parameters 4, 39 and 6 follow, all in one
    ''' insert. Without a stored flag 26 nothing is inserted.
    ''' </summary>
    Public Sub InsertIO103()
        Dim arrInOutNumber As New ArrayList
        Dim bit_val As String
        Dim Str As String
        Dim dtLogicNumber As New DataTable
        Dim dr() As DataRow
        Dim ds As DataSet
        Dim drNew As DataRow
        Dim logicNum As String
        Dim pointtype As Integer
        Dim r As DataSet
        Dim dr1 As DataSet
        Dim count As Integer
        Dim OpNo As String
        Dim io As String
        Dim MR As DataSet
        Dim soft As DataSet
        Dim SR6 As DataSet
        Dim PID As DataSet

        Try
            'Find Analog Input for having 2 bit

            ds = DAL.MakeSelectQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id = " & common.NodeId & " and pointtype=" & Constants.PtSysFlag & " and srno=26", "")
            If ds.Tables(0).Rows.Count > 0 Then
                bit_val = ds.Tables(0).Rows(0).Item("last_val")
                bit_val = obj.bin_8_bit(bit_val)
                ' Example: characters 3, 4, 6, 7 and 8 of 1, 0, 0, 1, 1 yield DI4, PI1, AO1, DI2,
                ' DI1, then DO2.
                Str = bit_val
                ' For Insertion of Configuration data for Analog Input value ...

                If Mid(Str, 3, 1) = "0" Then
                    arrInOutNumber.Add("PI2")
                ElseIf Mid(Str, 3, 1) = "1" Then
                    arrInOutNumber.Add("DI4")
                End If

                If Mid(Str, 4, 1) = "0" Then
                    arrInOutNumber.Add("PI1")
                ElseIf Mid(Str, 4, 1) = "1" Then
                    arrInOutNumber.Add("DI3")
                End If

                If Mid(Str, 6, 1) = "0" Then
                    arrInOutNumber.Add("AO1")
                ElseIf Mid(Str, 6, 1) = "1" Then
                    arrInOutNumber.Add("DO1")
                End If

                If Mid(Str, 7, 1) = "0" Then
                    arrInOutNumber.Add("AI2")
                ElseIf Mid(Str, 7, 1) = "1" Then
                    arrInOutNumber.Add("DI2")
                End If
                If Mid(Str, 8, 1) = "0" Then
                    arrInOutNumber.Add("AI1")
                ElseIf Mid(Str, 8, 1) = "1" Then
                    arrInOutNumber.Add("DI1")
                End If

                arrInOutNumber.Add("DO2")


                r = DAL.MakeSelectQuery(Constants.TBLROCLOGICNUMBER, "ROCtypeid=" & ROCCommon.RocType & " and slotno=0", "")

                dtLogicNumber.Columns.Add("fk_node_id")
                dtLogicNumber.Columns.Add("pointtype")
                dtLogicNumber.Columns.Add("type")
                dtLogicNumber.Columns.Add("logicnumber")
                dtLogicNumber.Columns.Add("slotno")
                dtLogicNumber.Columns.Add("ROCTypeID")
                dtLogicNumber.Columns.Add("IOname")
                Dim ind As Integer


                For ind = 0 To arrInOutNumber.Count - 1

                    drNew = dtLogicNumber.NewRow
                    io = Mid(arrInOutNumber(ind), 1, 2)

                    logicNum = Mid(arrInOutNumber(ind), 3, 1)

                    ' Looks up by name and number within slot 0; a name with no row there makes
                    ' dr(0) throw.
                    dr = r.Tables(0).Select("description = '" & io & "' and srno=" & logicNum & "")
                    drNew(0) = common.NodeId
                    drNew(1) = dr(0).Item("pointtype")
                    drNew(2) = dr(0).Item("description")
                    drNew(3) = dr(0).Item("logicnumber")
                    drNew(4) = dr(0).Item("slotno")
                    drNew(5) = dr(0).Item("ROCtypeid")
                    drNew(6) = dr(0).Item("name")

                    dtLogicNumber.Rows.Add(drNew)

                Next

                dr1 = DAL.MakeSelectQuery(Constants.TBLROCLOGICNUMBER, "Roctypeid=" & ROCCommon.RocType & " and slotno=-1", "")
                ' For Insertion of common configuration for Node.

                Dim M As Integer
                For M = 0 To dr1.Tables(0).Rows.Count - 1
                    drNew = dtLogicNumber.NewRow
                    drNew(0) = common.NodeId
                    drNew(1) = dr1.Tables(0).Rows(M).Item("pointtype")
                    drNew(2) = dr1.Tables(0).Rows(M).Item("description")
                    drNew(3) = dr1.Tables(0).Rows(M).Item("logicnumber")
                    drNew(4) = dr1.Tables(0).Rows(M).Item("slotno")
                    drNew(5) = dr1.Tables(0).Rows(M).Item("Roctypeid")
                    drNew(6) = dr1.Tables(0).Rows(M).Item("name").ToString
                    dtLogicNumber.Rows.Add(drNew)
                Next
                MR = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
                ' for insertion of multi tron meter as per there no..
                If MR.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_MR = MR.Tables(0).Rows(0).Item("last_val")
                    For i As Integer = 0 To ROCCommon.R_MR - 1
                        drNew = dtLogicNumber.NewRow
                        drNew(0) = common.NodeId
                        drNew(1) = Constants.PtMRV
                        drNew(2) = "MR"
                        drNew(3) = i
                        drNew(4) = 0
                        drNew(5) = ROCCommon.RocType
                        drNew(6) = "Meter #" & i + 1 & ""
                        dtLogicNumber.Rows.Add(drNew)
                    Next
                End If
                Dim MR1 As DataSet
                MR1 = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=39", "")
                ' for insertion of multi tron meter as per there no..
                If MR1.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_MVS = MR1.Tables(0).Rows(0).Item("last_val")
                    For i As Integer = 0 To ROCCommon.R_MVS - 1
                        drNew = dtLogicNumber.NewRow
                        drNew(0) = common.NodeId
                        drNew(1) = Constants.PtMVS
                        drNew(2) = "MVS"
                        drNew(3) = i
                        drNew(4) = 0
                        drNew(5) = ROCCommon.RocType
                        drNew(6) = "MVS " & i + 1 & ""
                        dtLogicNumber.Rows.Add(drNew)
                    Next
                End If

                SR6 = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=6", "")

                ' for insertion of multi tron meter as per there no..
                If SR6.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_PID = SR6.Tables(0).Rows(0).Item("last_val")
                    For i As Integer = 0 To ROCCommon.R_PID - 1
                        drNew = dtLogicNumber.NewRow
                        drNew(0) = common.NodeId
                        drNew(1) = Constants.PtPID
                        drNew(2) = "PID"
                        drNew(3) = i
                        drNew(4) = 0
                        drNew(5) = ROCCommon.RocType
                        drNew(6) = "PID #" & i + 1 & ""
                        dtLogicNumber.Rows.Add(drNew)

                    Next
                End If

                Dim rowcolExIoLogicNum As New tROCExistIOLogicNum
                rowcolExIoLogicNum.pk_IO = 0
                rowcolExIoLogicNum.fk_node_id = 0
                rowcolExIoLogicNum.type = ""
                rowcolExIoLogicNum.logicnumber = 0
                rowcolExIoLogicNum.slotno = 0
                rowcolExIoLogicNum.Roctypeid = 0
                rowcolExIoLogicNum.Ioname = ""
                count = DAL.InsertQuery(dtLogicNumber, rowcolExIoLogicNum.fieldname, rowcolExIoLogicNum.toarray, Constants.TBLROCEXISTIOLOGICNUM)


            End If
        Catch ex As Exception

            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Stops and disables the timer before connecting so one tick starts only one search.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        SubConnect()
    End Sub

    ''' <summary>
    ''' Only sets the flag; the running search sees it at its next check, and the DoEvents calls
    ''' inside the search are what let this click be handled meanwhile.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        to_be_stop = True
    End Sub
    ''' <summary>
    ''' Builds the I/O list for type 500 from the ROC type's common slot -1 points and from the
    ''' meter and PID counts in opcode 6 parameters 4 and 6, inserted in one call.
    ''' </summary>
    Public Sub InsertIO500()
        Dim arrInOutNumber As New ArrayList
        Dim dtLogicNumber As New DataTable
        Dim Count As Integer
        Dim dr() As DataRow
        Dim ds As DataSet
        Dim drNew As DataRow
        Dim r As DataSet
        Dim MR As DataSet
        Dim PID As DataSet
        Dim rowcolExIoLogicNum As tROCExistIOLogicNum
        Try


            dtLogicNumber.Columns.Add("fk_node_id")
            dtLogicNumber.Columns.Add("pointtype")
            dtLogicNumber.Columns.Add("type")
            dtLogicNumber.Columns.Add("logicnumber")
            dtLogicNumber.Columns.Add("slotno")
            dtLogicNumber.Columns.Add("ROCTypeID")
            dtLogicNumber.Columns.Add("IOname")
            r = DAL.MakeSelectQuery(Constants.TBLROCLOGICNUMBER, "Roctypeid=" & ROCCommon.RocType & " and slotno=-1", "")
            ' For Insertion of common configuration for Node.
            For i As Integer = 0 To r.Tables(0).Rows.Count - 1
                drNew = dtLogicNumber.NewRow
                drNew(0) = common.NodeId
                drNew(1) = r.Tables(0).Rows(i).Item("pointtype")
                drNew(2) = r.Tables(0).Rows(i).Item("description")
                drNew(3) = r.Tables(0).Rows(i).Item("logicnumber")
                drNew(4) = r.Tables(0).Rows(i).Item("slotno")
                drNew(5) = r.Tables(0).Rows(i).Item("Roctypeid")
                drNew(6) = r.Tables(0).Rows(i).Item("name").ToString
                dtLogicNumber.Rows.Add(drNew)
            Next
            MR = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
            ' for insertion of multi tron meter as per there no..
            If MR.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MR = MR.Tables(0).Rows(0).Item("last_val")
                For i As Integer = 0 To ROCCommon.R_MR - 1
                    drNew = dtLogicNumber.NewRow
                    drNew(0) = common.NodeId
                    drNew(1) = Constants.PtMRV
                    drNew(2) = "MR"
                    drNew(3) = i
                    drNew(4) = 0
                    drNew(5) = ROCCommon.RocType
                    drNew(6) = "Meter #" & i + 1 & ""
                    dtLogicNumber.Rows.Add(drNew)
                Next
            End If

            PID = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=6", "")

            ' for insertion of multi tron meter as per there no..
            If PID.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_PID = PID.Tables(0).Rows(0).Item("last_val")
                For i As Integer = 0 To ROCCommon.R_PID - 1
                    drNew = dtLogicNumber.NewRow
                    drNew(0) = common.NodeId
                    drNew(1) = Constants.PtPID
                    drNew(2) = "PID"
                    drNew(3) = i
                    drNew(4) = 0
                    drNew(5) = ROCCommon.RocType
                    drNew(6) = "PID #" & i + 1 & ""
                    dtLogicNumber.Rows.Add(drNew)

                Next
            End If


            rowcolExIoLogicNum = New tROCExistIOLogicNum
            rowcolExIoLogicNum.pk_IO = 0
            rowcolExIoLogicNum.fk_node_id = 0
            rowcolExIoLogicNum.type = ""
            rowcolExIoLogicNum.logicnumber = 0
            rowcolExIoLogicNum.slotno = 0
            rowcolExIoLogicNum.Roctypeid = 0
            rowcolExIoLogicNum.Ioname = ""
            Count = DAL.InsertQuery(dtLogicNumber, rowcolExIoLogicNum.fieldname, rowcolExIoLogicNum.toarray, Constants.TBLROCEXISTIOLOGICNUM)
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Builds the I/O list for type 407 from the stored opcode 6 configuration. AI and AO points
    ''' get logic numbers found by probing the unit, PI points take one from a PI.txt file in the
    ''' startup folder, and common slot -1 points, DI, DO, meter, PID, MVS and soft points follow
    ''' from counts in parameters 0, 2, 4, 6, 39 and 16. Parameters 1, 3 and 5 must exist, since
    ''' their Select results are read through dr(0).
    ''' </summary>
    Public Sub InsertIO407()
        Dim arrInOutNumber As New ArrayList
        Dim dr() As DataRow
        Dim ds As DataSet
        Dim dtLogicNumber As New DataTable
        Dim Count As Integer
        Dim strFilePath As String
        Dim DSMR As DataSet
        Dim TotalIO As Integer
        Dim LogicNum As Integer
        Dim Io As Integer
        Dim PointtypeRes As Integer
        Dim Str As String
        Dim drNew As DataRow
        Dim PIDRes As DataSet
        Dim SR6Por As DataSet
        Dim sr5por As DataSet
        Dim r As DataSet
        Dim di As Integer
        Dim port As Integer
        Dim reader As IO.StreamReader
        Dim filename As String
        Dim arrSlotIO() As DataRow
        Dim k As Integer
        Dim i As Integer
        Dim p As Integer
        Dim NewRowAi As DataRow
        Dim NewRowAo As DataRow
        Dim NewRowPI As DataRow
        Dim NewRowDi As DataRow
        Dim NewRowDo As DataRow
        Dim NewRowMR As DataRow
        Dim NewRowMvs As DataRow
        Dim NewRowPid As DataRow
        Dim NewRowSoft As DataRow
        Dim ior As DataRow
        Dim rowcolExIoLogicNum As tROCExistIOLogicNum
        Dim aiPor As DataSet
        Try

            dtLogicNumber.Columns.Add("fk_node_id")
            dtLogicNumber.Columns.Add("pointtype")
            dtLogicNumber.Columns.Add("type")
            dtLogicNumber.Columns.Add("logicnumber")
            dtLogicNumber.Columns.Add("slotno")
            dtLogicNumber.Columns.Add("ROCTypeID")
            dtLogicNumber.Columns.Add("IOname")
            DSMR = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_Node_Id = " & common.NodeId & " and opcode =6", "srno")

            r = DAL.MakeSelectQuery(Constants.TBLROCLOGICNUMBER, "Roctypeid=" & ROCCommon.RocType & " and slotno=-1", "")
            dr = DSMR.Tables(0).Select("srno = 1")
            arrSlotIO = r.Tables(0).Select("description = 'AI'")
            ' Parameter 1 must exceed 9, and the point count is its value minus 7, so a value of
            ' 11 gives 4 AI points.
            If dr(0).Item("last_val") > 9 Then


                ' if total Ai 4 then total ports in slot are 15
                TotalIO = Val(dr(0).Item("last_val").ToString) - 7

                Io = 2
                For i = 1 To TotalIO
                    NewRowAi = dtLogicNumber.NewRow

                    NewRowAi(0) = common.NodeId
                    NewRowAi(1) = Constants.PtAI
                    NewRowAi(2) = "AI"
                    ' Probes logic numbers from Io up to 5 with an opcode 167 request. The first
                    ' that does not get an error reply is used, and Io moves past it. If none
                    ' answers, the point gets no row.
                    LogicNum = -1
                    For p = Io To 5

                        Str = obj.ROCOpCode167(Constants.PtAI, p, 2, 0)
                        R_ReqResp(Str)
                        ' NoResponse reflects the last reply MagnifyResponse handled; if R_ReqResp
                        ' gave up after four tries it keeps the earlier value. Io moves with p, so
                        ' the found number is the probed one and the next point starts after it:
                        ' if 2 and 3 both answer, the first two points get 2 and 3 and a third
                        ' probes 4 and 5.
                        If ROCCommon.NoResponse = False Then
                            LogicNum = Io
                            Io = Io + 1
                            Exit For
                        Else
                            Io = Io + 1
                        End If

                    Next
                    If LogicNum < 0 Then Continue For
                    NewRowAi(3) = LogicNum
                    NewRowAi(4) = -1
                    NewRowAi(5) = ROCCommon.RocType
                    NewRowAi(6) = "AI #" & i & ""
                    dtLogicNumber.Rows.Add(NewRowAi)
                Next
            End If

            dr = DSMR.Tables(0).Select("srno = 3")
            ' AO points use the same probing up to logic number 5, with the count taken directly
            ' from parameter 3 and names FCV 1, FCV 2 and so on.
            If dr(0).Item("last_val") > 0 Then
                ' if total Ao 2 then total ports in sol are 6
                TotalIO = Val(dr(0).Item("last_val").ToString)

                Io = 2
                For i = 1 To TotalIO
                    NewRowAo = dtLogicNumber.NewRow
                    NewRowAo(0) = common.NodeId
                    NewRowAo(1) = Constants.PtAO
                    NewRowAo(2) = "AO"
                    LogicNum = -1
                    For p = Io To 5

                        Str = obj.ROCOpCode167(Constants.PtAO, p, 2, 0)
                        R_ReqResp(Str)
                        If ROCCommon.NoResponse = False Then
                            LogicNum = Io
                            Io = Io + 1
                            Exit For
                        Else
                            Io = Io + 1
                        End If

                    Next
                    If LogicNum < 0 Then Continue For
                    NewRowAo(3) = LogicNum
                    NewRowAo(4) = -1
                    NewRowAo(5) = ROCCommon.RocType
                    NewRowAo(6) = "FCV " & i & ""
                    dtLogicNumber.Rows.Add(NewRowAo)
                Next
            End If
            dr = DSMR.Tables(0).Select("srno = 5")
            ' PI points exist only when parameter 5 exceeds 2, and the count is its value.
            If dr(0).Item("last_val") > 2 Then
                ' if total PI 1 then total ports in sol are 5
                TotalIO = Val(dr(0).Item("last_val").ToString)

                Io = 2
                For i = 1 To TotalIO
                    NewRowPI = dtLogicNumber.NewRow
                    NewRowPI(0) = common.NodeId
                    NewRowPI(1) = Constants.PtPI
                    NewRowPI(2) = "PI"
                    filename = System.Windows.Forms.Application.StartupPath & "\PI.txt"
                    ' The whole of PI.txt is read again for each point and converted with Val, so
                    ' every PI row gets the same logic number; a missing file throws and
                    ' propagates.
                    reader = New IO.StreamReader(filename)

                    LogicNum = Val(reader.ReadToEnd.ToString)
                    reader.Close()

                    NewRowPI(3) = LogicNum
                    NewRowPI(4) = -1
                    NewRowPI(5) = ROCCommon.RocType
                    NewRowPI(6) = "PI #" & i & ""
                    dtLogicNumber.Rows.Add(NewRowPI)
                Next
            End If

            For i = 0 To r.Tables(0).Rows.Count - 1
                ior = dtLogicNumber.NewRow
                ior(0) = common.NodeId
                ior(1) = r.Tables(0).Rows(i).Item("pointtype")
                ior(2) = r.Tables(0).Rows(i).Item("description")
                ior(3) = r.Tables(0).Rows(i).Item("logicnumber")
                ior(4) = r.Tables(0).Rows(i).Item("slotno")
                ior(5) = r.Tables(0).Rows(i).Item("Roctypeid")
                ior(6) = r.Tables(0).Rows(i).Item("name").ToString

                dtLogicNumber.Rows.Add(ior)

            Next

            ' Parameter 0 gives the DI count, numbered from 0 in slot 0.
            DSMR = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=0", "")
            'For Insertion of Dirital Input...
            If DSMR.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_DI = DSMR.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_DI - 1
                    NewRowDi = dtLogicNumber.NewRow
                    NewRowDi(0) = common.NodeId
                    NewRowDi(1) = Constants.PtDI
                    NewRowDi(2) = "DI"
                    NewRowDi(3) = i
                    NewRowDi(4) = 0
                    NewRowDi(5) = ROCCommon.RocType
                    NewRowDi(6) = "DI #" & i + 1 & ""
                    dtLogicNumber.Rows.Add(NewRowDi)
                Next
            End If
            'For insertion of Dirital output..
            aiPor = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=2", "")
            If aiPor.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_DO = aiPor.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_DO - 1
                    NewRowDo = dtLogicNumber.NewRow
                    NewRowDo(0) = common.NodeId
                    NewRowDo(1) = Constants.PtDO
                    NewRowDo(2) = "DO"
                    NewRowDo(3) = i
                    NewRowDo(4) = 0
                    NewRowDo(5) = ROCCommon.RocType
                    NewRowDo(6) = "DO #" & i + 1 & ""
                    dtLogicNumber.Rows.Add(NewRowDo)
                Next
            End If
            'For Insertion of Meter run value to logicNumber table..
            DSMR = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
            If DSMR.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MR = DSMR.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_MR - 1
                    NewRowMR = dtLogicNumber.NewRow
                    NewRowMR(0) = common.NodeId
                    NewRowMR(1) = Constants.PtMV1
                    NewRowMR(2) = "MR"
                    NewRowMR(3) = i
                    NewRowMR(4) = 0
                    NewRowMR(5) = ROCCommon.RocType
                    NewRowMR(6) = "Meter #" & i + 1 & ""
                    dtLogicNumber.Rows.Add(NewRowMR)
                Next
            End If
            PIDRes = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=6", "")
            ' for insertion of multi tron meter as per there no..
            If PIDRes.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_PID = PIDRes.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_PID - 1
                    NewRowPid = dtLogicNumber.NewRow
                    NewRowPid(0) = common.NodeId
                    NewRowPid(1) = Constants.PtPID407
                    NewRowPid(2) = "PID"
                    NewRowPid(3) = i
                    NewRowPid(4) = 0
                    NewRowPid(5) = ROCCommon.RocType
                    NewRowPid(6) = "PID #" & i + 1 & ""
                    dtLogicNumber.Rows.Add(NewRowPid)
                Next
            End If
            PIDRes = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=39", "")
            ' for insertion of multi tron meter as per there no..
            If PIDRes.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MVS = PIDRes.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_MVS - 1
                    NewRowMvs = dtLogicNumber.NewRow
                    NewRowMvs(0) = common.NodeId
                    NewRowMvs(1) = Constants.PtMVS
                    NewRowMvs(2) = "MVS"
                    NewRowMvs(3) = i
                    NewRowMvs(4) = 0
                    NewRowMvs(5) = ROCCommon.RocType
                    NewRowMvs(6) = "MVS " & i + 1 & ""
                    dtLogicNumber.Rows.Add(NewRowMvs)
                Next
            End If

            sr5por = DAL.MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=16", "")
            If sr5por.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_SFP = sr5por.Tables(0).Rows(0).Item("last_val")
                For i = 0 To ROCCommon.R_SFP - 1
                    NewRowSoft = dtLogicNumber.NewRow
                    NewRowSoft(0) = common.NodeId
                    NewRowSoft(1) = Constants.PtSFT
                    NewRowSoft(2) = "SOFT"
                    NewRowSoft(3) = i
                    NewRowSoft(4) = 0
                    NewRowSoft(5) = ROCCommon.RocType
                    ' Soft points 10, 12 and 16 get fixed names; with a count of 12, point 10 is
                    ' Error Curve, 12 and 16 are not reached, and point 11 is Soft Point 12.
                    If i = 10 Then
                        NewRowSoft(6) = "Error Curve"
                    ElseIf i = 12 Then
                        NewRowSoft(6) = "Digital Ext. I/O"
                    ElseIf i = 16 Then
                        NewRowSoft(6) = "Metering Value"
                    Else

                        NewRowSoft(6) = "Soft Point " & i + 1 & ""
                    End If

                    dtLogicNumber.Rows.Add(NewRowSoft)
                Next
            End If

            rowcolExIoLogicNum = New tROCExistIOLogicNum
            rowcolExIoLogicNum.pk_IO = 0
            rowcolExIoLogicNum.fk_node_id = 0
            rowcolExIoLogicNum.type = ""
            rowcolExIoLogicNum.logicnumber = 0
            rowcolExIoLogicNum.slotno = 0
            rowcolExIoLogicNum.Roctypeid = 0
            rowcolExIoLogicNum.Ioname = ""
            Count = DAL.InsertQuery(dtLogicNumber, rowcolExIoLogicNum.fieldname, rowcolExIoLogicNum.toarray, Constants.TBLROCEXISTIOLOGICNUM)

        Catch ex As Exception
            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Polls RMISMain.objComm.Input, sleeping common.wait_time milliseconds before each read, until
    ''' something arrives, then appends one more immediate read to pick up bytes that came in
    ''' meanwhile. With wait_time 500 a silent unit costs about three seconds and yields an empty
    ''' string; a reply arriving in pieces can still come back short, which the callers' length
    ''' checks reject.
    ''' </summary>
    Private Function wait_function() As String

        Dim Response As String
        Dim i As Integer
        Response = ""
        ' i starts at 0 by default, so the loop makes at most six reads.
        While (Len(Response)) <= 0 And i <= 5
            Application.DoEvents()
            Threading.Thread.Sleep(common.wait_time)
            Response = RMISMain.objComm.Input
            Application.DoEvents()
            i = i + 1

        End While
        wait_function = Response & RMISMain.objComm.Input
    End Function
End Class
