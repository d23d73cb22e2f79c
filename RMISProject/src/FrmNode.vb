' A wizard form that creates or edits a node record in three steps. Next checks panel 1 (name,
' protocol, product), then panel 2 (comm settings), then relabels itself Finish, and the Finish
' click calls InsertNode. Back walks the panels in reverse. Load fills the protocol, make and comm
' port lists through DAL. In edit mode it copies the shared pk_node_id into lblNodeID and fills
' the fields through fill_NodeInfo, so iOpMode and pk_node_id must be set before the form loads.
#Region "Namespaces"
Imports CommonLib
Imports RMISConstant.Constants
Imports RMISConstant
#End Region

Public Class frmNode

#Region "Varible Decalrations"
    ''' <summary>
    ''' Read by Load, Cancel and InsertNode to choose between the create path and the edit path.
    ''' </summary>
    Public iOpMode As OPMODE
    ''' <summary>
    ''' Serial settings loaded from the stored node by fill_NodeInfo; this form writes them but
    ''' never reads them.
    ''' </summary>
    Public baudrate, databits, parity, stopbits As String
    ''' <summary>
    ''' Shared, so one value serves every instance. In edit mode Load copies it into lblNodeID, and
    ''' InsertNode reads the id back from that label.
    ''' </summary>
    Public Shared pk_node_id As Integer
    ''' <summary>
    ''' Supplies the field names and values for both the insert and the update through
    ''' BuildNodeRequest(makeId).
    ''' </summary>
    Dim objCustomerModel As New CustomerModel
#End Region

#Region "Functions"

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Try
            ' The Finish caption is checked first, so the final click saves instead of validating
            ' a panel again.
            If btnNext.Text = "Finish" Then
                InsertNode()
                Exit Sub
            End If
            If Me.Panel1.Visible = True Then
                If txtNode.Text = "" Then
                    MsgBox("Enter Node Name")
                    txtNode.Focus()
                    Exit Sub
                End If
                If cmbProtocol.Text = "" Then
                    MsgBox("Enter Protocol")
                    cmbProtocol.Focus()
                    Exit Sub
                End If
                If cmbProduct.Text = "" Then
                    MsgBox("Enter Product")
                    cmbProduct.Focus()
                    Exit Sub
                End If
                ' Panel 1 passed all three checks, so step 2 is shown and Back becomes usable.
                Me.Panel1.Visible = False
                Me.Panel2.Visible = True

                Me.btnBack.Enabled = True
            ElseIf Me.Panel2.Visible = True Then

                'Toggles panels visibility
                If cmbMake.Text = "FCD" Then
                    grp1.Visible = True
                    grp2.Visible = True
                    grp3.Visible = False
                ElseIf cmbMake.Text = "Bristol" Then
                    grp1.Visible = False
                    grp2.Visible = False
                    grp3.Visible = True
                End If

                ' The group visibility above is set before this check, so a failed check still
                ' leaves the groups matching the make. Any make other than FCD or Bristol leaves
                ' visibility as it was.
                If txtCommsettings.Text = "" Then
                    MsgBox("Select comport settings")
                    Exit Sub
                End If
                Me.Panel2.Visible = False
                Me.Panel4.Visible = True
                ' The caption acts as the step flag tested at the top of this handler, and btnBack
                ' restores it.
                Me.btnNext.Text = "Finish"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Returning to panel 1 disables Back because it is the first step. Leaving panel 4
        ' restores the Next caption, so the next click validates panel 2 again instead of saving.
        If Me.Panel2.Visible = True Then
            Me.Panel2.Visible = False
            Me.Panel1.Visible = True
            Me.btnBack.Enabled = False
        ElseIf Me.Panel4.Visible = True Then
            Me.Panel4.Visible = False
            Me.Panel2.Visible = True
            Me.btnNext.Text = "&Next>>"
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Create mode needs no cleanup. Edit mode re-enables frmViewNode, which InsertNode
        ' likewise re-enables after a successful update.
        If iOpMode = OPMODE.CREATEMODE Then

        ElseIf iOpMode = OPMODE.EDITMODE Then
            frmViewNode.Enabled = True
        End If
        Me.Close()
    End Sub
    Private Sub btnCommSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommSetting.Click
        ' This form stays disabled until other code re-enables it.
        Me.Enabled = False
        frmCommSetting.Show()
    End Sub

    Sub fillcombo(ByVal cmb As CommonControls.ComboBox, ByVal ds As DataSet, ByVal item As String, Optional ByVal item1 As String = "")
        Try
            ' The data source is cleared before the members change, so the new member names never
            ' apply to the old table. Only the first table of the DataSet is bound.
            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            cmb.DataSource = ds.Tables(0)
            ' Blank text means no item looks chosen until the user picks one.
            cmb.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmNode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ds As DataSet
        Dim aList As New ArrayList
        Try
            ds = DAL.MakeSelectQuery(Constants.TBLPROTOCOL, "", "")
            fillcombo(cmbProtocol, ds, "protocol", "")

            ds = DAL.MakeSelectQuery(Constants.TBLMAKE, "", "")
            ' The value member is product_table, so cmbMake.SelectedValue is a table name, which
            ' cmbMake_SelectedIndexChanged queries directly.
            fillcombo(cmbMake, ds, "Make", "product_table")

            ds = DAL.MakeSelectQuery(Constants.TBLCOMMUNICATION, "", "")
            fillcombo(cmbComport, ds, "CommNo", "pk_comm_id")

            ' Make and product are locked in edit mode, so the stored product table and product id
            ' stay consistent with the node.
            If iOpMode = OPMODE.EDITMODE Then
                lblNodeID.Text = pk_node_id
                cmbMake.Enabled = False
                cmbProduct.Enabled = False
                fill_NodeInfo(pk_node_id)
            End If

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbMake_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbMake.KeyPress
        ' Setting KeyChar to Chr(0) discards the typed key, so the list can only be changed by
        ' picking an item; cmbProduct and cmbProtocol do the same.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub cmbMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMake.SelectedIndexChanged
        Dim ds As DataSet
        Dim aList As New ArrayList
        Try
            ' The selected value is used as the table to query. Its first column becomes the value
            ' member and its second the display member. An empty result leaves the product list
            ' unchanged, and any exception is silently ignored.
            ds = DAL.MakeSelectQuery(CStr(cmbMake.SelectedValue), "", "")
            If ds.Tables(0).Rows.Count > 0 Then
                Dim colName As String = ds.Tables(0).Columns(0).ToString
                fillcombo(cmbProduct, ds, ds.Tables(0).Columns(1).ColumnName.ToString, colName)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPhoneNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhoneNo.KeyPress
        Try
            ' Keeps digits, comma (44) and backspace (8) and discards anything else. The
            ' one-character strings compare as text: "5" lies between "0" and "9", while "a" sorts
            ' above "9" and is dropped.
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 44 Or Asc(e.KeyChar.ToString) = 8 Then
            Else
                e.KeyChar = Chr(0)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Both modes check that the name is unique, look up the make id from the make text, and then
    ''' write the node. Single quotes are doubled so the text stays inside the SQL literal. If no
    ''' make matches, iRet stays 0 and no message appears.
    ''' </summary>
    Private Sub InsertNode()
        Try
            Dim ds, ds1 As DataSet
            Dim eNode As New tNode
            Dim iRet, imakeid As Integer
            If iOpMode = OPMODE.CREATEMODE Then
                ds1 = DAL.MakeSelectQuery(TBLNODE, "node_name='" & txtNode.Text.Replace("'", "''") & "'", "")
                If ds1.Tables(0).Rows.Count = 0 Then
                    ds = DAL.MakeSelectQuery(TBLMAKE, "make='" & cmbMake.Text.Replace("'", "''") & "'", "")
                    If ds.Tables(0).Rows.Count > 0 Then
                        imakeid = ds.Tables(0).Rows(0).Item("pk_make_id")
                        ' BuildNodeRequest is called twice, once for the values and once for the
                        ' field names. The insert takes the values before the names, while the
                        ' update below takes the names first.
                        iRet = DAL.MakeInsertQuery(TBLNODE, objCustomerModel.BuildNodeRequest(imakeid).ToArray, objCustomerModel.BuildNodeRequest(imakeid).FieldName)

                    End If
                    If iRet > 0 Then
                        MsgBox("Node created")
                    End If
                Else
                    MsgBox("Node name already exists")
                    txtNode.Focus()
                End If
            ElseIf iOpMode = OPMODE.EDITMODE Then
                ' The node's own id is excluded, so keeping its current name does not count as a
                ' duplicate.
                ds1 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLNODE, "node_name='" & txtNode.Text.Replace("'", "''") & "' and pk_node_id <> " & CInt(lblNodeID.Text) & "", "")
                If ds1.Tables(0).Rows.Count = 0 Then
                    ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLMAKE, "make='" & cmbMake.Text.Replace("'", "''") & "'", "")
                    If ds.Tables(0).Rows.Count > 0 Then
                        imakeid = ds.Tables(0).Rows(0).Item("pk_make_id")
                        iRet = DAL.MakeUpdateQuery(RMISConstant.Constants.TBLNODE, objCustomerModel.BuildNodeRequest(imakeid).FieldName, objCustomerModel.BuildNodeRequest(imakeid).ToArray, "pk_node_id=" & CInt(lblNodeID.Text) & "")
                    End If
                    If iRet > 0 Then
                        MsgBox("Node updated")
                        ' The mode is reset and the view form re-enabled before closing. The view
                        ' is then refreshed with the id still held in lblNodeID.
                        iOpMode = OPMODE.CREATEMODE
                        frmViewNode.Enabled = True
                        Me.Close()
                        frmViewNode.displayNodeInfo(CInt(lblNodeID.Text))
                    End If
                Else
                    MsgBox("Node name already exists")
                    txtNode.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmbProduct_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProduct.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub cmbProtocol_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProtocol.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Chains three lookups from the node row: its make row via fk_make_id, its product row in the
    ''' make's own product table via fk_product_id, and its comm port via fk_comm_id.
    ''' </summary>
    Private Sub fill_NodeInfo(ByVal pk_node_id As Integer)
        Dim ds, ds1, ds2 As DataSet
        Dim sTable As String
        Try
            ds = DAL.MakeSelectQuery(TBLNODE, "pk_node_id = " & pk_node_id & "", "") 'get node info
            If ds.Tables(0).Rows.Count > 0 Then
                txtNode.Text = ds.Tables(0).Rows(0).Item("node_name")
                cmbProtocol.Text = ds.Tables(0).Rows(0).Item("protocol")

                ds1 = DAL.MakeSelectQuery(TBLMAKE, "pk_make_id = " & CInt(ds.Tables(0).Rows(0).Item("fk_make_id")) & "", "") ' get make info
                If ds1.Tables(0).Rows.Count > 0 Then
                    cmbMake.Text = ds1.Tables(0).Rows(0).Item("make")
                    sTable = ds1.Tables(0).Rows(0).Item("product_table") 'get Node table specific to make

                    ' The product table name picks the key column. Any other table name leaves ds2
                    ' as Nothing, so the check below skips the product.
                    If sTable = "tBristolTypes" Then
                        ds2 = DAL.MakeSelectQuery(sTable, "BristolTypeID = " & ds.Tables(0).Rows(0).Item("fk_product_id") & "", "")
                    ElseIf sTable = "tRocTypes" Then
                        ds2 = DAL.MakeSelectQuery(sTable, "ROCTypeID = " & ds.Tables(0).Rows(0).Item("fk_product_id") & "", "")
                    End If
                    If ds2 IsNot Nothing AndAlso ds2.Tables(0).Rows.Count > 0 Then
                        ' Column 1 is the same second column that cmbMake_SelectedIndexChanged
                        ' uses as the product display member.
                        cmbProduct.Text = ds2.Tables(0).Rows(0).Item(1)
                    End If
                    txtCommsettings.Text = ds.Tables(0).Rows(0).Item("commsettings")
                    ' Shows the same address groups that btnNext shows for each make on leaving
                    ' panel 2, then fills only that make's address fields.
                    If ds1.Tables(0).Rows(0).Item("make") = "Bristol" Then
                        grp1.Visible = False
                        grp2.Visible = False
                        grp3.Visible = True
                        txtLA.Text = ds.Tables(0).Rows(0).Item("slaveaddress")
                    ElseIf ds1.Tables(0).Rows(0).Item("make") = "FCD" Then
                        grp1.Visible = True
                        grp2.Visible = True
                        grp3.Visible = False
                        txtSA.Text = ds.Tables(0).Rows(0).Item("sourceaddress")
                        txtSG.Text = ds.Tables(0).Rows(0).Item("sourcegroup")
                        txtDA.Text = ds.Tables(0).Rows(0).Item("deviceaddress")
                        txtDG.Text = ds.Tables(0).Rows(0).Item("devicegroup")
                    End If
                End If

                ' ds2 is reused here for the comm port lookup, replacing any product row held
                ' above.
                ds2 = DAL.MakeSelectQuery(TBLCOMMUNICATION, "pk_comm_id=" & CInt(ds.Tables(0).Rows(0).Item("fk_comm_id")) & "", "")
                If ds2.Tables(0).Rows.Count > 0 Then
                    cmbComport.Text = ds2.Tables(0).Rows(0).Item("commno")
                End If

                ' A failure in any of these conversions goes to the message box below and leaves
                ' the remaining fields unset.
                baudrate = ds.Tables(0).Rows(0).Item("baudrate")
                parity = ds.Tables(0).Rows(0).Item("parity")
                databits = ds.Tables(0).Rows(0).Item("databits")
                stopbits = ds.Tables(0).Rows(0).Item("stopbits")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class
