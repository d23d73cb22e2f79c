' Lets the user create a node record or edit one, covering its make and product, its link and
' modem settings, its address fields and, for the BSAP make, up to four stream selections. Load
' first resets the controls to defaults and fills the make, COM port and stream combos. In edit
' mode it then takes the node id from frmNodeDirectory and loads the stored row through
' fill_node_info. Choosing a make rebinds the product combo and switches between the BSAP layout
' and the ROC layout. btnSave_Click validates the input and checks that the name is unique, then
' calls save_data, which builds a tNode and either inserts it or updates it according to iOpMode.
#Region "Imports Statements"
Imports System.IO
Imports RMISConstant.Constants
#End Region
Public Class frmNodeConfiguration
    ''' <summary>
    ''' The caller sets this before showing the form. Load, btnSave_Click and save_data all branch
    ''' on it: OP_NEW inserts a new row, and OP_EDIT loads and updates the row whose key is nodeid.
    ''' </summary>
    Public iOpMode As RMISConstant.OPMODE
    ''' <summary>
    ''' save_data copies these serial settings into the record. In edit mode fill_node_info loads
    ''' them from the node row as strings. They are public, so they can also be assigned from
    ''' outside the form.
    ''' </summary>
    Public baudrate, parity, databits, stopbits As String
    ''' <summary>
    ''' Holds the key of the node being edited, read from lblNodeid at load. It is used by the
    ''' duplicate-name filter, the update filter and the history deletes.
    ''' </summary>
    Dim nodeid As Integer
    ''' <summary>
    ''' make_name keeps the make text read by fill_node_info, and btnSave_Click compares it against
    ''' the current make to detect a change. C_node_name keeps the loaded node name.
    ''' </summary>
    Dim make_name, C_node_name As String
    ''----------Subrutine---------
    Private Sub fillcombo(ByVal cmb As CommonControls.ComboBox, ByVal ds As DataSet, ByVal item As String, Optional ByVal item1 As String = "")
        ' DataSource is cleared before the member names change and the table is bound last, so the
        ' new display and value columns are in place when the rows bind. Only the first table of
        ' the dataset is used.
        Try
            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            cmb.DataSource = ds.Tables(0)
        Catch ex As Exception
            ' The error is rethrown so the caller's own Catch can log it through SystemErrorLog.
            Throw
        End Try
    End Sub
#Region "Load Event"
    Private Sub frmNodeConfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Defaults and the fixed combo items come first, so that in edit mode fill_node_info
            ' can overwrite them afterwards.
            emptyControls()
            fillMake()
            ' The handler is called once by hand while the stream text is still empty, which sets
            ' Panel6 to its 34-pixel empty height before any count is chosen.
            cmbStream_SelectedIndexChanged(sender, New EventArgs)
            COMdetect()
            fillStream()
            ' Nothing more is loaded in OP_NEW, so the defaults from emptyControls stay in place.
            If iOpMode = RMISConstant.OPMODE.OP_NEW Then
            ElseIf iOpMode = RMISConstant.OPMODE.OP_EDIT Then
                ' The id is shown in the label and then converted back to Integer for nodeid. This
                ' must happen before fill_node_info, because that method queries by nodeid.
                lblNodeid.Text = frmNodeDirectory.node_id
                nodeid = lblNodeid.Text
                fill_node_info()
            End If
        Catch ex As Exception
            ' Errors that the helpers rethrow end up here, where they are logged.
            SystemErrorLog(ex, Me.Name, "frmNodeConfiguration_Load", Now)
        End Try
    End Sub
    ''----------Fill Make---------
    Private Sub fillMake()
        Try
            Dim ds As New DataSet

            ' Every make row shows its Make text and carries product_table as its value.
            ' cmbMake_SelectedIndexChanged later passes that value to MakeSelectQuery as the name
            ' of the table to read.
            ds = MakeSelectQuery(RMISConstant.Constants.TBLMAKE, "", "")
            fillcombo(cmbMake, ds, "Make", "product_table")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''----------COM Detect---------
    Private Function COMdetect() As Boolean
        Try
            'added for reading comm port list
            Dim portList() As String
            ' The current cmbComm text is saved before Items.Clear and put back afterwards, so
            ' refreshing the port list does not wipe a typed or loaded port.
            portList = MSCommLib.MSComm.GetPortNames

            Dim Current As String = cmbComm.Text

            cmbComm.Items.Clear()
            cmbComm.Text = Current
            For iCount As Integer = 0 To portList.Length - 1
                ' DoEvents lets the form keep processing messages while each port name is added.
                Application.DoEvents()
                cmbComm.Items.Add(portList(iCount))
            Next
            ' The result is True when at least one port was found. Load ignores the result.
            If portList.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''----------fill stream---------
    Private Sub fillStream()
        Try
            'Stream no-1
            Dim ds As New DataSet
            ' Each of the four stream combos gets its own DataSet from a fresh query of the aga
            ' table. Each shows AgaDescription and holds pk_aga as the value that save_data stores
            ' as stream1 to stream4.
            ds = MakeSelectQuery(RMISConstant.Constants.TBLAGA, "", "")
            fillcombo(cmbAga1, ds, "AgaDescription", "pk_aga")
            'Stream no-2
            ds = New DataSet
            ds = MakeSelectQuery(RMISConstant.Constants.TBLAGA, "", "")
            fillcombo(cmbAga2, ds, "AgaDescription", "pk_aga")
            'Stream no-3
            ds = New DataSet
            ds = MakeSelectQuery(RMISConstant.Constants.TBLAGA, "", "")
            fillcombo(cmbAga3, ds, "AgaDescription", "pk_aga")
            'Stream no-4
            ds = New DataSet
            ds = MakeSelectQuery(RMISConstant.Constants.TBLAGA, "", "")
            fillcombo(cmbAga4, ds, "AgaDescription", "pk_aga")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''----------Make Selected Index Changed---------
    Private Sub cmbMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMake.SelectedIndexChanged
        Try
            ' There is no product list to load until the make combo has a value.
            If cmbMake.SelectedValue = Nothing Then Exit Sub
            Dim alMakeid As New ArrayList
            ' The selected value is the make row's product_table column, so the product list is
            ' read from the table it names.
            Dim ds As DataSet = MakeSelectQuery(cmbMake.SelectedValue, "", "")
            Dim str As String
            If ds.Tables(0).Rows.Count > 0 Then
                ' Products always display the table's second column. The value column depends on
                ' the make text, and this is what makes cmbProduct.SelectedValue the type id that
                ' save_data and fill_node_info both rely on.
                If cmbMake.Text = "Bristol" Then str = "BristolTypeID" Else If cmbMake.Text = "FCD" Then str = "ROCTypeId"


                fillcombo(cmbProduct, ds, ds.Tables(0).Columns(1).ColumnName.ToString, str)
            End If
            ' The BSAP layout shows the product, stream and version controls and grp3, hides grp1
            ' and grp2, and sets Panel7 to height 72. It also moves Panel5 down to y 173.
            If cmbMake.Text = "Bristol" Then
                Panel7.Visible = True
                Panel6.Visible = True
                lblProd.Visible = True
                cmbProduct.Visible = True
                grp1.Visible = False
                grp2.Visible = False
                grp3.Visible = True
                Panel7.Height = 72
                Dim pSuper As New Point
                pSuper.X = 289
                pSuper.Y = 173
                Panel5.Location = pSuper
                lblversion.Visible = True
                cmbVersion.Visible = True
            ElseIf cmbMake.Text = "FCD" Then
                Panel7.Visible = False
                Panel6.Visible = False
                lblProd.Visible = False
                cmbProduct.Visible = False
                grp1.Visible = True
                grp2.Visible = True
                grp3.Visible = False
                Panel7.Height = 158
                Dim pSuper As New Point
                pSuper.X = 289
                pSuper.Y = 95
                Panel5.Location = pSuper
                lblversion.Visible = False
                cmbVersion.Visible = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "cmbMake_SelectedIndexChanged", Now)
        End Try
    End Sub
    ''----------comm type selected index changed---------
    Private Sub cmbCommType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCommType.SelectedIndexChanged
        Try
            ' Direct Comport hides Panel5 and sets the delay to 500. Each other type shows Panel5
            ' and sets 5000. fill_node_info sets the comm type before it loads the stored delay,
            ' so the saved delay is the value that remains.
            If cmbCommType.Text = "Direct Comport" Then
                Panel5.Visible = False
                txtDelayTime.Text = "500"
            Else
                Panel5.Visible = True
                txtDelayTime.Text = "5000"
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "cmbCommType_SelectedIndexChanged", Now)
        End Try
    End Sub
    ''----------stream selected index changed---------
    Private Sub cmbStream_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStream.SelectedIndexChanged
        Try
            ' For a count N from 1 to 4, the first N label and combo pairs are shown and the rest
            ' hidden. Panel6 is then sized to 67, 99, 127 or 154 for one to four streams.
            If cmbStream.Text = "1" Then
                l1.Visible = True
                cmbAga1.Visible = True
                l2.Visible = False
                cmbAga2.Visible = False
                l3.Visible = False
                cmbAga3.Visible = False
                l4.Visible = False
                cmbAga4.Visible = False
                Dim p As New Point
                p.X = 276
                p.Y = 67
                Panel6.Height = 67
            ElseIf cmbStream.Text = "2" Then
                l1.Visible = True
                cmbAga1.Visible = True
                l2.Visible = True
                cmbAga2.Visible = True
                l3.Visible = False
                cmbAga3.Visible = False
                l4.Visible = False
                cmbAga4.Visible = False
                Dim p As New Point
                p.X = 276
                p.Y = 99
                Panel6.Height = 99
            ElseIf cmbStream.Text = "3" Then
                l1.Visible = True
                cmbAga1.Visible = True
                l2.Visible = True
                cmbAga2.Visible = True
                l3.Visible = True
                cmbAga3.Visible = True
                l4.Visible = False
                cmbAga4.Visible = False
                Dim p As New Point
                p.X = 276
                p.Y = 127
                Panel6.Height = 127
            ElseIf cmbStream.Text = "4" Then
                l1.Visible = True
                cmbAga1.Visible = True
                l2.Visible = True
                cmbAga2.Visible = True
                l3.Visible = True
                cmbAga3.Visible = True
                l4.Visible = True
                cmbAga4.Visible = True
                Dim p As New Point
                p.X = 276
                p.Y = 154
                Panel6.Height = 154
            ElseIf cmbStream.Text = "" Then
                Dim p As New Point
                p.X = 276
                p.Y = 34
                Panel6.Height = 34
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "cmbStream_SelectedIndexChanged", Now)
        End Try
    End Sub
#End Region


#Region "Buttons"
    ''----------Communication Setting---------
    Private Sub lblCommSettings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblCommSettings.LinkClicked
        Try
            ' frmCommSetting is shown modally. This handler reads nothing back from it.
            frmCommSetting.ShowDialog()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "lblCommSettings_LinkClicked", Now)
        End Try
    End Sub
    ''----------Close button---------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''----------Save button---------
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ds As DataSet
        Dim alIDs As New ArrayList
        Try
            ' The checks run in order: the shared control check, then the settings text, then a
            ' stream count for the BSAP make. Any failure shows a message, focuses the field where
            ' it applies and returns without saving.
            If Not CommonLib.CTRL.checkall(Me, erp, True) Then Exit Sub
            If txtCommSett.Text = "" Then
                MsgBox("Set communication settings")
                txtCommSett.Focus()
                Exit Sub
            End If
            If cmbMake.Text = "Bristol" And cmbStream.Text = "" Then
                MsgBox("Specify number of stream")
                cmbStream.Focus()
                Exit Sub
            End If

            ' exists name check
            If iOpMode = RMISConstant.OPMODE.OP_NEW Then
                ' Single quotes are doubled before the name goes into the filter. Example: the
                ' name a'b in edit mode for node 7 gives node_name='a''b' and pk_node_id <> 7.
                ' Excluding the node's own row lets an unchanged name pass.
                ds = MakeSelectQuery(RMISConstant.Constants.TBLNODE, "node_name='" & txtNodeName.Text.Replace("'", "''") & "'", "")
            ElseIf iOpMode = RMISConstant.OPMODE.OP_EDIT Then
                ds = MakeSelectQuery(RMISConstant.Constants.TBLNODE, "node_name='" & txtNodeName.Text.Replace("'", "''") & "' and pk_node_id <> " & (nodeid) & "", "")
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("Node name already exists")
                txtNodeName.Focus()
                Exit Sub
            End If

            If iOpMode = RMISConstant.OPMODE.OP_EDIT Then
                ' make_name holds the make read at load. Changing it deletes the node's history,
                ' timestamps and column headers once the row is saved. Answering No leaves
                ' everything unchanged and keeps the form open.
                If make_name <> cmbMake.Text Then
                    ' The row is saved first. History, timestamps and column headers are deleted
                    ' only when save_data reports more than zero rows, and
                    ' frmNodeDirectory.LoadNode refreshes the list after this form closes.
                    If MsgBox("Make is changed!!! This change will delete whole history of this node " & ControlChars.CrLf & ControlChars.CrLf & "Are you sure you want to save this node?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        If save_data() > 0 Then
                            alIDs.Add("nodeid")
                            alIDs.Add(nodeid)
                            ' alIDs carries the parameter name nodeid followed by the node's key
                            ' for the delete procedure.
                            SpDeleteQuery(RMISConstant.Constants.QDELETEHISTORYDATA, alIDs)
                            MakeDeleteQuery(RMISConstant.Constants.TBLROCTIMESTAMP, "Nodeid = " & nodeid & "")
                            MakeDeleteQuery(RMISConstant.Constants.TBLROCCOLUMNHEADER, "Nodeid = " & nodeid & "")
                            MsgBox("Node updated")
                            Me.Close()
                            frmNodeDirectory.LoadNode()
                        End If
                    End If
                    ' Leaving here, whatever the answer, stops the insert path below from running
                    ' in edit mode.
                    Exit Sub
                Else
                    If save_data() > 0 Then
                        MsgBox("Node updated")
                        Me.Close()
                        frmNodeDirectory.LoadNode()
                    End If
                    Exit Sub
                End If
            End If
            ' Only OP_NEW reaches this point. A result of zero leaves the form open with no
            ' message.
            If save_data() > 0 Then
                MsgBox("Node created")
                Me.Close()
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try
    End Sub
#End Region
#Region "Functions"
    ''-----------save data---------
    Private Function save_data() As Integer
        ' The form values go into a tNode, which is passed to MakeInsertQuery or MakeUpdateQuery.
        ' Whichever count comes back is returned, and btnSave_Click treats any value above zero as
        ' success. Conversion or query errors are rethrown to btnSave_Click, which logs them.
        Dim ds_bristol As DataSet
        Dim statas As Integer
        Dim ds As DataSet
        Dim my_node As New tNode
        ds = New DataSet
        Try
            ' make
            ds = MakeSelectQuery(RMISConstant.Constants.TBLMAKE, "Make='" & cmbMake.Text.Replace("'", "''") & "'", "")
            ' pk_node_id is 0 for both insert and update. An update picks its row with the nodeid
            ' filter instead.
            my_node.pk_node_id = 0
            my_node.node_name = txtNodeName.Text

            ' The BSAP make saves the txtLA value as the slave address and zeroes the other four
            ' addresses. It keeps all four stream values, including those hidden by a smaller
            ' stream count.
            If cmbMake.Text = "Bristol" Then
                my_node.protocol = "BSAP"
                my_node.slaveaddress = txtLA.Text
                my_node.deviceaddress = 0
                my_node.devicegroup = 0
                my_node.sourceaddress = 0
                my_node.sourcegroup = 0
                my_node.no_of_stream = cmbStream.Text
                my_node.stream1 = CInt(cmbAga1.SelectedValue)
                my_node.stream2 = CInt(cmbAga2.SelectedValue)
                my_node.stream3 = CInt(cmbAga3.SelectedValue)
                my_node.stream4 = CInt(cmbAga4.SelectedValue)
                'code version selection
                If cmbVersion.SelectedIndex = 0 Then
                    If CInt(cmbStream.Text) = 1 Then
                        ds_bristol = MakeSelectQuery(RMISConstant.Constants.TBLBRISTOLPRODUCT, "name=" & CInt(cmbProduct.SelectedValue) & " And codeversion = 1 ", "")
                    Else
                        ds_bristol = MakeSelectQuery(RMISConstant.Constants.TBLBRISTOLPRODUCT, "name=" & CInt(cmbProduct.SelectedValue) & " And codeversion = 2 ", "")
                    End If
                Else
                    ds_bristol = MakeSelectQuery(RMISConstant.Constants.TBLBRISTOLPRODUCT, "name=" & CInt(cmbProduct.SelectedValue) & " And codeversion = 3 ", "")
                End If

                ' The first matching product row's key becomes fk_product_id. With no match the
                ' field stays unassigned.
                If ds_bristol.Tables(0).Rows.Count > 0 Then
                    my_node.fk_product_id = ds_bristol.Tables(0).Rows(0).Item("pk_bristolTypeId")
                End If
            ElseIf cmbMake.Text = "FCD" Then
                ' The ROC make stores the product combo value directly as fk_product_id. It zeroes
                ' the slave address, the stream count and all four stream fields.
                my_node.fk_product_id = cmbProduct.SelectedValue
                my_node.protocol = "ROC"
                my_node.slaveaddress = 0
                my_node.deviceaddress = txtDA.Text
                my_node.devicegroup = txtDG.Text
                my_node.sourceaddress = txtSA.Text
                my_node.sourcegroup = txtSG.Text
                my_node.no_of_stream = 0
                my_node.stream1 = 0
                my_node.stream2 = 0
                my_node.stream3 = 0
                my_node.stream4 = 0
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                my_node.fk_make_id = ds.Tables(0).Rows(0).Item("pk_make_id")
            End If
            ' Link fields come from the controls. The four serial settings come from the public
            ' fields, so they carry whatever was last assigned to them, or the loaded values in
            ' edit mode.
            my_node.comm_no = cmbComm.Text
            my_node.commsettings = txtCommSett.Text
            my_node.comm_type = cmbCommType.Text
            my_node.baudrate = baudrate
            my_node.parity = parity
            my_node.databits = databits
            my_node.stopbits = stopbits
            my_node.phone_no = txtPhoneNo.Text
            my_node.initstring = txtInitString.Text
            my_node.hangupstring1 = txtHang1.Text
            my_node.hangupstring2 = txtHang2.Text
            ' Retries and timeout are parsed with CDbl before CInt, so text such as 4.0 converts,
            ' with CInt rounding any fraction. An empty or non-numeric box throws here.
            my_node.delaytime = CDbl(txtDelayTime.Text)
            my_node.no_of_retries = CInt(CDbl(txtRetries.Text))
            my_node.timeout = CInt(CDbl(txtTimeOut.Text))

            ' Us is False for the first version item and True for any other. fill_node_info maps
            ' IsUs back to items 0 and 1.
            If cmbVersion.SelectedIndex = 0 Then
                my_node.Us = False
            Else
                my_node.Us = True
            End If

            ' MakeInsertQuery and MakeUpdateQuery take the value array and the field names in
            ' different argument orders.
            If iOpMode = RMISConstant.OPMODE.OP_NEW Then
                statas = MakeInsertQuery(RMISConstant.Constants.TBLNODE, my_node.ToArray, my_node.FieldName)
            ElseIf iOpMode = RMISConstant.OPMODE.OP_EDIT Then
                statas = MakeUpdateQuery(RMISConstant.Constants.TBLNODE, my_node.FieldName, my_node.ToArray, "pk_node_id=" & nodeid & "")
            End If
            Return statas
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Every typed character is overwritten, so txtCommSett only changes when code sets its text,
    ''' as fill_node_info does.
    ''' </summary>
    Private Sub txtCommSett_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCommSett.KeyPress
        e.KeyChar = ""
    End Sub
    ''-----------fill when editing mode---------
    Private Sub fill_node_info()
        Try
            Dim ds_a, ds_b, ds_c As DataSet
            ' The node row is read by nodeid and then its make row by fk_make_id. The controls are
            ' filled only when both rows are found.
            ds_a = MakeSelectQuery(RMISConstant.Constants.TBLNODE, "pk_node_id=" & nodeid & "", "")
            If ds_a.Tables(0).Rows.Count > 0 Then
                txtNodeName.Text = ds_a.Tables(0).Rows(0).Item("node_name")
                C_node_name = ds_a.Tables(0).Rows(0).Item("node_name")
                ds_b = MakeSelectQuery(RMISConstant.Constants.TBLMAKE, "pk_make_id=" & CInt(ds_a.Tables(0).Rows(0).Item("fk_make_id")) & "", "")
                If ds_b.Tables(0).Rows.Count > 0 Then
                    ' cmbProduct is filled only by cmbMake_SelectedIndexChanged, so the make text
                    ' is set before any product value is selected below.
                    cmbMake.Text = ds_b.Tables(0).Rows(0).Item("make")
                    make_name = ds_b.Tables(0).Rows(0).Item("make")
                    If make_name = "FCD" Then
                        ' The stored key is the combo value (ROCTypeId), kept in the type the
                        ' database gives it so that SelectedValue finds it.
                        cmbProduct.SelectedValue = ds_a.Tables(0).Rows(0).Item("fk_product_id")
                    Else
                        ' For the BSAP make the stored fk_product_id is a product row key. That
                        ' row's name column is the value the product combo holds, so it is fetched
                        ' and converted to Integer before selection.
                        ds_c = MakeSelectQuery(RMISConstant.Constants.TBLBRISTOLPRODUCT, "pk_bristoltypeid = " & CInt(ds_a.Tables(0).Rows(0).Item("fk_product_id")) & "", "")
                        If ds_c.Tables(0).Rows.Count > 0 Then
                            cmbProduct.SelectedValue = CInt(ds_c.Tables(0).Rows(0).Item("name"))
                        End If
                    End If
                    ' Setting cmbCommType here comes before the stored delay is loaded further
                    ' down, which keeps the saved delay over the handler's default.
                    cmbComm.Text = ds_a.Tables(0).Rows(0).Item("comm_no")
                    txtCommSett.Text = ds_a.Tables(0).Rows(0).Item("commsettings")
                    cmbCommType.Text = ds_a.Tables(0).Rows(0).Item("comm_type").ToString

                    txtLA.Text = ds_a.Tables(0).Rows(0).Item("slaveaddress")
                    txtDA.Text = ds_a.Tables(0).Rows(0).Item("deviceaddress")
                    txtDG.Text = ds_a.Tables(0).Rows(0).Item("devicegroup")
                    txtSA.Text = ds_a.Tables(0).Rows(0).Item("sourceaddress")
                    txtSG.Text = ds_a.Tables(0).Rows(0).Item("sourcegroup")
                    baudrate = ds_a.Tables(0).Rows(0).Item("baudrate").ToString
                    parity = ds_a.Tables(0).Rows(0).Item("parity").ToString
                    databits = ds_a.Tables(0).Rows(0).Item("databits").ToString
                    stopbits = ds_a.Tables(0).Rows(0).Item("stopbits").ToString
                    txtPhoneNo.Text = ds_a.Tables(0).Rows(0).Item("phone_no").ToString
                    txtInitString.Text = ds_a.Tables(0).Rows(0).Item("initstring").ToString
                    txtHang1.Text = ds_a.Tables(0).Rows(0).Item("hangupstring1").ToString
                    txtHang2.Text = ds_a.Tables(0).Rows(0).Item("hangupstring2").ToString
                    ' The stream count is set before the four stream values. Each stream value
                    ' goes through ToString and CInt, so a null column gives empty text and the
                    ' conversion throws.
                    cmbStream.Text = ds_a.Tables(0).Rows(0).Item("no_of_stream").ToString
                    cmbAga1.SelectedValue = CInt(ds_a.Tables(0).Rows(0).Item("stream1").ToString)
                    cmbAga2.SelectedValue = CInt(ds_a.Tables(0).Rows(0).Item("stream2").ToString)
                    cmbAga3.SelectedValue = CInt(ds_a.Tables(0).Rows(0).Item("stream3").ToString)
                    cmbAga4.SelectedValue = CInt(ds_a.Tables(0).Rows(0).Item("stream4").ToString)
                    txtDelayTime.Text = ds_a.Tables(0).Rows(0).Item("delaytime").ToString
                    txtRetries.Text = ds_a.Tables(0).Rows(0).Item("no_of_retries").ToString
                    txtTimeOut.Text = ds_a.Tables(0).Rows(0).Item("timeout").ToString


                    ' IsUs True selects the second version item and False the first, which mirrors
                    ' how save_data derives Us from the version index.
                    If ds_a.Tables(0).Rows(0).Item("IsUs") = True Then
                        cmbVersion.Text = cmbVersion.Items(1)
                    Else
                        cmbVersion.Text = cmbVersion.Items(0)
                    End If

                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Digits, the period (code 46) and backspace (code 8) pass through unchanged. Any other key
    ''' has its character overwritten before the box handles it.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDelayTime.KeyPress, txtDA.KeyPress, txtDG.KeyPress, txtSA.KeyPress, txtSG.KeyPress, txtRetries.KeyPress, txtTimeOut.KeyPress, txtLA.KeyPress
        Try
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 46 Or Asc(e.KeyChar.ToString) = 8 Then
                Exit Sub
            Else
                e.KeyChar = ""
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Each input is reset to its new-node default and the fixed comm-type and stream lists are
    ''' rebuilt. Both combos start with empty text, so the delay and Panel6 height are only adjusted
    ''' once a choice is made, and Panel5 starts hidden.
    ''' </summary>
    Private Sub emptyControls()
        Try
            txtNodeName.Text = ""
            txtRetries.Text = "4"
            txtTimeOut.Text = "60"
            txtDelayTime.Text = "500"
            txtLA.Text = "0"
            txtSA.Text = "1"
            txtSG.Text = "1"
            txtDA.Text = "0"
            txtDG.Text = "0"
            txtCommSett.Text = ""
            txtInitString.Text = "x3dt"
            txtHang1.Text = "+++"
            txtHang2.Text = "ATH"
            txtPhoneNo.Text = ""
            cmbCommType.Text = ""
            cmbComm.Text = ""
            cmbStream.Text = ""
            cmbCommType.Items.Clear()
            cmbCommType.Items.Add("DialUp Modem")
            cmbCommType.Items.Add("Direct Comport")
            cmbCommType.Items.Add("GSM Modem")
            cmbStream.Items.Clear()
            cmbStream.Items.Add("1")
            cmbStream.Items.Add("2")
            cmbStream.Items.Add("3")
            cmbStream.Items.Add("4")
            Panel5.Visible = False
            erp.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
End Class
