' Lists the stored nodes and lets the user delete, modify or connect to the selected one. LoadNode
' fills the grid so that each item's SubItems(1) holds the node id, and every button handler reads
' the selection back from that position into the shared node_id. Connecting runs collectNodeInfo,
' which copies the node's database row into shared settings, and then opens the port. Load and a
' failed connect leave the buttons in the same idle state: every action is enabled except
' Disconnect.
Imports RMISConstant

Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form

#Region "Def:Variables --------------------------------------------------------------"

    '========================================================================================
    'Event declarations for enabling and disabling tabs pages according to current status
    '========================================================================================
    Public Shared Event EvnCurrentStatus As EvnCurrentStatusEventHandler

#End Region

#Region "def:Objects ---------------------------------------------------------------"
#End Region

#Region "Form Events"

#Region "FRMNODEDIRECTORY_LOAD"
    ''' <summary>
    ''' Sets the idle button state, then fills the grid before any rights are applied.
    ''' </summary>
    Private Sub frmNodeDirectory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblmsg.Visible = False
            btnModify.Enabled = True
            btnDelete.Enabled = True
            btnClose.Enabled = True
            btnConnect.Enabled = True
            btnHistory.Enabled = True
            btnDisconnect.Enabled = False

            LoadNode()

            ' Login and discard flags are cleared each time the form opens.
            LastDiscard = False
            ROCCommon.IsLogin = False

            '-------------------------Permission checking ----------------------------'
            '====================================================
            ' By default user having Admin Rights
            '===================================================
            If G_IsAdmin = False Then
                ' set_right is called only for non-admin users, after the buttons have been
                ' enabled, so it works on the idle state set above.
                set_right()
            End If
            '-------------------------------------------------------------------------'
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmNodeDirectory_Load", Now)
        End Try
    End Sub
#End Region

#End Region

#Region "Loadnode"
    ''' <summary>
    ''' Rebuilds the grid from the node table. With zero rows the grid is just left empty. Errors
    ''' are rethrown, so the handlers that call this method log them.
    ''' </summary>
    Sub LoadNode()
        Dim obj As CommonControls.ListViewItem
        Dim i As Integer
        Dim dsNodeList As New DataSet

        Try
            'to load already existing node details into List view
            NodeGrid.Items.Clear()
            dsNodeList = DAL.MakeSelectQuery(Constants.TBLNODE, "", "")

            For i = 0 To dsNodeList.Tables(0).Rows.Count - 1
                obj = New CommonControls.ListViewItem
                ' The id goes in as SubItems(1) and the name as SubItems(2); the button handlers
                ' read the id back from SubItems(1).
                obj.SubItems.Add(dsNodeList.Tables(0).Rows(i)("pk_node_id"))
                obj.SubItems.Add(dsNodeList.Tables(0).Rows(i)("node_name"))

                obj.Font = New Font("Verdana", 9, FontStyle.Regular)
                NodeGrid.Items.Add(obj)

            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Btndelete_click"
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim arpara As New ArrayList

            ' Or evaluates both tests. Either an empty grid or no selection stops the delete here.
            If NodeGrid.SelectedItems.Count = 0 Or NodeGrid.Items.Count = 0 Then
                MsgBox("Please select at least one record", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Only the first selected item is acted on, even when several are selected.
            node_id = NodeGrid.Items(NodeGrid.SelectedIndices(0)).SubItems(1).Text
            Dim Temp As MsgBoxResult
            Temp = MsgBox("Are you sure you want to delete this node?", MsgBoxStyle.YesNo)
            If Temp = MsgBoxResult.Yes Then
                Me.UseWaitCursor = True
                ' The node row goes first, then its dependent rows in each related table, all
                ' filtered by the same id written into the filter text.
                DAL.MakeDeleteQuery(Constants.TBLNODE, "pk_node_id= " & node_id & "")
                DAL.MakeDeleteQuery(Constants.TBLROCNODEOPPARA, "fk_node_id= " & node_id & "")
                DAL.MakeDeleteQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id= " & node_id & "")

                DAL.MakeDeleteQuery(Constants.TBLROCEXISTIOLOGICNUM, "fk_node_id=" & node_id & "")
                arpara.Add("nodeid")
                arpara.Add(node_id)
                ' History rows are removed through a stored query that takes parameter name and
                ' value pairs in one list.
                DAL.SpDeleteQuery(Constants.QDELETEHISTORYDATA, arpara)

                DAL.MakeDeleteQuery(Constants.TBLROCTIMESTAMP, "nodeid =" & node_id & "")
                DAL.MakeDeleteQuery(Constants.TBLROCCOLUMNHEADER, "nodeid= " & node_id & "")
                ' Reloading removes the deleted node from the grid. The wait cursor is cleared
                ' only on this success path.
                LoadNode()
                Me.UseWaitCursor = False
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnDelete_Click", Now)
        End Try
    End Sub
#End Region

#Region "Btnclose_click"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

#Region "Btnmodify_click"
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Try
            If NodeGrid.SelectedItems.Count = 0 Or NodeGrid.Items.Count = 0 Then
                MsgBox("Please select at least one record", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The mode and node_id are set before ShowDialog, which blocks until the configuration
            ' form closes.
            frmNodeConfiguration.iOpMode = OPMODE.MODIFY_ENTRY
            node_id = NodeGrid.Items(NodeGrid.SelectedIndices(0)).SubItems(1).Text
            frmNodeConfiguration.ShowDialog()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnModify_Click", Now)
        End Try
    End Sub
#End Region

#Region "Btnconnect_click"
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Try
            ' The disconnect flag is cleared before anything else, so it is already reset even if
            ' the selection check exits early.
            to_be_disconn = False

            If NodeGrid.SelectedItems.Count = 0 Or NodeGrid.Items.Count = 0 Then
                MsgBox("Please select at least one record", MsgBoxStyle.Information)
                Exit Sub
            End If
            node_id = NodeGrid.Items(NodeGrid.SelectedIndices(0)).SubItems(1).Text

            ' Fills CommNo and the other shared settings for node_id. The port number below is
            ' derived from CommNo, so this call must come first.
            collectNodeInfo()
            ' Everything from the fourth character of CommNo is taken, so "COM3" yields "3".
            ComportNo = Mid(CommNo, 4)
            ' The extra parentheses make VB pass a copy, so connect cannot write back into
            ' ComportNo.
            connect((ComportNo))

        Catch ex As Exception
            ' Only this exact HRESULT gets the prompt. Every failure still resets the
            ' buttons, closes the port and is logged below.
            If TypeOf ex Is System.Runtime.InteropServices.COMException AndAlso DirectCast(ex, System.Runtime.InteropServices.COMException).ErrorCode = &H800A1F45 Then
                MsgBox("Port already Open", vbOKOnly)
            End If
            ' Puts the form back into the same idle state as Load. DoEvents repaints it before the
            ' port is closed.
            connected = False
            lblmsg.Visible = False
            btnModify.Enabled = True
            btnDelete.Enabled = True
            btnClose.Enabled = True
            btnConnect.Enabled = True
            btnHistory.Enabled = True
            btnDisconnect.Enabled = False
            Application.DoEvents()

            If objComm.PortOpen = True Then objComm.PortOpen = False

            SystemErrorLog(ex, Me.Name, "btnConnect_Click", Now)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Copies the node's row into shared settings. If the node row or its make row is missing,
    ''' nothing after that point is changed. A failing conversion is rethrown to btnConnect_Click,
    ''' which resets the form.
    ''' </summary>
    Private Sub collectNodeInfo()
        Dim rsTempNodeInfo As DataSet
        Dim rsTemp As DataSet
        Try

            rsTempNodeInfo = DAL.MakeSelectQuery(Constants.TBLNODE, "pk_node_id=" & node_id & "", "")
            If rsTempNodeInfo.Tables(0).Rows.Count > 0 Then
                NodeId = node_id
                NodeName = rsTempNodeInfo.Tables(0).Rows(0).Item("node_name")
                Protocol = rsTempNodeInfo.Tables(0).Rows(0).Item("protocol")
                rsTemp = DAL.MakeSelectQuery(Constants.TBLMAKE, "pk_make_id=" & CInt(rsTempNodeInfo.Tables(0).Rows(0).Item("fk_make_id")) & "", "")
                If rsTemp.Tables(0).Rows.Count > 0 Then
                    Product_make = rsTemp.Tables(0).Rows(0).Item("make")
                    ' The product id goes to BristolType or RocType depending on the make text.
                    ' Any other make sets neither of them.
                    If Product_make = "Bristol" Then
                        BristolType = rsTempNodeInfo.Tables(0).Rows(0).Item("fk_product_id")
                    ElseIf Product_make = "FCD" Then
                        RocType = rsTempNodeInfo.Tables(0).Rows(0).Item("fk_product_id")
                    End If

                    'Start of Modification at 10Aug2011 for Equivalent Bristol Type
                    Dim arprarms As New ArrayList
                    arprarms.Add("BristolType")
                    ' BristolType is read even for non-matching makes, so the lookup uses whatever
                    ' value it already held.
                    arprarms.Add(BristolType)

                    Dim dsProdType As DataSet = DAL.MakeQuery(Constants.QGETBRISTOLPRODNAME, arprarms)
                    If dsProdType.Tables(0).Rows.Count > 0 Then
                        ' Two product descriptions clear MICROFLOW and any other description sets
                        ' it. If no description row is found, MICROFLOW keeps its earlier value.
                        If dsProdType.Tables(0).Rows(0).Item("description") = "TeleCorrector" Or dsProdType.Tables(0).Rows(0).Item("description") = "TeleFlow" Then
                            MICROFLOW = False
                        Else
                            MICROFLOW = True
                        End If
                    End If
                    'End of Modification at 10Aug2011 for Equivalent Bristol Type


                    CommNo = rsTempNodeInfo.Tables(0).Rows(0).Item("comm_no")
                    CommSettings = rsTempNodeInfo.Tables(0).Rows(0).Item("commsettings")
                    CommType = rsTempNodeInfo.Tables(0).Rows(0).Item("comm_type").ToString
                    ' Any comm type other than the exact text "Direct Comport", including an empty
                    ' one, is treated as a modem.
                    If CommType = "Direct Comport" Then
                        modem = False
                    Else
                        modem = True
                    End If
                    slaveaddress = CInt(rsTempNodeInfo.Tables(0).Rows(0).Item("slaveaddress"))
                    baudrate = rsTempNodeInfo.Tables(0).Rows(0).Item("baudrate").ToString
                    Phone_No = rsTempNodeInfo.Tables(0).Rows(0).Item("phone_no").ToString
                    streamNo = rsTempNodeInfo.Tables(0).Rows(0).Item("no_of_stream").ToString

                    ' Each stream column is converted through its text. An empty or non-numeric
                    ' value makes CInt throw.
                    Aga_stream(0) = CInt(rsTempNodeInfo.Tables(0).Rows(0).Item("stream1").ToString)
                    Aga_stream(1) = CInt(rsTempNodeInfo.Tables(0).Rows(0).Item("stream2").ToString)
                    Aga_stream(2) = CInt(rsTempNodeInfo.Tables(0).Rows(0).Item("stream3").ToString)
                    Aga_stream(3) = CInt(rsTempNodeInfo.Tables(0).Rows(0).Item("stream4").ToString)
                    wait_time = rsTempNodeInfo.Tables(0).Rows(0).Item("delaytime").ToString
                    retry = rsTempNodeInfo.Tables(0).Rows(0).Item("no_of_retries").ToString
                    Modem_string = rsTempNodeInfo.Tables(0).Rows(0).Item("initstring").ToString
                    IsUs = rsTempNodeInfo.Tables(0).Rows(0).Item("IsUs")
                    ' no_of_stream is given the same value as streamNo.
                    no_of_stream = streamNo

                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
