Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Manages application users through two panels: Panel2 lists users and Panel1 is the edit form
''' with a rights tree; the buttons swap between them, and iOpMode tells the shared save path
''' whether to insert or update.
''' </summary>
Public Class frmUser
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by btnAdd_Click to InsertMode and by btnModify_Click to UpdateMode; btnSave_Click,
    ''' save_data and Add_Rights all branch on it, so it must be set before Save is pressed.
    ''' </summary>
    Public iOpMode As RMISConstant.OPMODE

    Private Sub frmUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Panel2.Visible = True
            Panel1.Visible = False

            ' The rights tree is built first and only once per form load; fillUser and UserRight
            ' then prepare the list and button states, and any exception from the three is logged
            ' here rather than shown.
            loadrights()
            fillUser()
            UserRight()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmUser_Load", Now)
        End Try
    End Sub
    Private Sub loadrights()
        Try
            ' Rows are ordered by NodeNumber, so root nodes and their children are added in that
            ' order; the order of children under each root fixes the character positions used in
            ' the stored Rights strings.
            Dim dsrights As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLRIGHTS, "", "NodeNumber")

            Dim drRoot() As DataRow = dsrights.Tables(0).Select("NodeLevel = 0")

            Dim i, j As Integer
            For i = 0 To drRoot.Length - 1
                Dim dr() As DataRow
                With Treeview1.Nodes
                    With .Add(drRoot(i).Item("Nodename"))
                        ' The root node's Tag holds its NodeNumber, which Add_Rights and
                        ' getUserRight read back with CInt as the RightId.
                        .tag = drRoot(i).Item("NodeNumber")
                        ' Children are the rows whose Nodeparent equals this root's NodeNumber,
                        ' compared as quoted text in the filter.
                        dr = dsrights.Tables(0).Select("Nodeparent = '" & drRoot(i).Item("NodeNumber") & "'")
                        For j = 0 To dr.Length - 1

                            ' Child nodes get no Tag; their index j under the parent is their only
                            ' link to stored data, matching character j+1 of that root's Rights
                            ' string.
                            .nodes.add(dr(j).Item("NodeName"))
                        Next
                    End With
                End With
            Next
            Treeview1.ExpandAll()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only swaps panels back to the list; the edit fields keep their values until the next Add or
    ''' Modify overwrites them.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel2.Visible = True
        Panel1.Visible = False
    End Sub

    Private Sub Treeview1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles Treeview1.NodeMouseClick
        Try
            ' A root click copies the root's checked state to every child under it.
            If e.Node.Level = 0 Then
                If e.Node.Checked = True Then
                    Dim i As Integer
                    For i = 0 To e.Node.Nodes.Count - 1
                        e.Node.Nodes(i).Checked = True
                    Next
                ElseIf e.Node.Checked = False Then
                    Dim i As Integer
                    For i = 0 To e.Node.Nodes.Count - 1
                        e.Node.Nodes(i).Checked = False
                    Next
                End If
            Else
                ' Checking any child also checks its parent.
                If e.Node.Checked = True Then
                    e.Node.Parent.Checked = True
                Else
                    ' Unchecking a child clears the parent only when no sibling is still checked;
                    ' for three children with two checked, unchecking one leaves a count of 1 and
                    ' the parent stays checked.
                    Dim intCount As Integer = 0
                    Dim j As Integer
                    For j = 0 To e.Node.Parent.Nodes.Count - 1
                        If e.Node.Parent.Nodes(j).Checked = True Then
                            intCount = intCount + 1
                        End If
                    Next
                    If intCount = 0 Then
                        e.Node.Parent.Checked = False
                    End If
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "Treeview1_NodeMouseClick", Now)
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' checkall validates the form's controls and reports problems through erp; a False
            ' result stops the save.
            If CommonLib.CTRL.checkall(Me, erp, True) = False Then
                Exit Sub
            End If
            If txtPassword.Text <> txtRPassword.Text Then
                MsgBox("Check Password")
                txtPassword.Focus()
                Exit Sub
            End If
            If iOpMode = RMISConstant.OPMODE.InsertMode Then
                ' Quotes are doubled so a name such as O'Neil becomes 'O''Neil' inside the filter;
                ' any existing row with that username blocks the insert.
                Dim dsUsers As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLUSER, "username='" & Replace(txtUname.Text, "'", "''") & "'", "")
                If dsUsers.Tables(0).Rows.Count > 0 Then
                    MsgBox("Username is already exist")
                    txtUname.Focus()
                    Exit Sub
                Else
                    save_data()
                End If
            ElseIf iOpMode = RMISConstant.OPMODE.UpdateMode Then
                ' The same duplicate check excludes the user being edited, via the id held in
                ' lblId, so keeping one's own username passes.
                Dim dsUsers As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLUSER, "username='" & Replace(txtUname.Text, "'", "''") & "' and userid <> " & CInt(lblId.Text) & "", "")
                If dsUsers.Tables(0).Rows.Count > 0 Then
                    MsgBox("Username is already exist")
                    txtUname.Focus()
                    Exit Sub
                Else
                    save_data()
                End If
            End If
            ' The list is reloaded after every save attempt that got past validation, whether or
            ' not a row was written.
            fillUser()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            iOpMode = RMISConstant.OPMODE.InsertMode
            Panel2.Visible = False
            Panel1.Visible = True
            txtFName.Text = ""
            txtLname.Text = ""
            txtUname.Text = ""
            txtPassword.Text = ""
            txtRPassword.Text = ""
            ' Every node at both levels is unchecked so the previously shown user's rights do not
            ' carry into the new user.
            Dim i As Integer
            For i = 0 To Treeview1.Nodes.Count - 1
                Treeview1.Nodes(i).Checked = False
                Dim j As Integer
                For j = 0 To Treeview1.Nodes(i).Nodes.Count - 1
                    Treeview1.Nodes(i).Nodes(j).Checked = False
                Next
            Next
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnAdd_Click", Now)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub save_data()
        Dim its As New tUser
        Try
            ' UserId is 0 in both modes; on update the target row is chosen by the WHERE clause
            ' built from lblId instead.
            its.UserId = 0
            its.FirstName = txtFName.Text
            its.LastName = txtLname.Text
            its.UserName = txtUname.Text
            its.Passwrd = txtPassword.Text
            Dim iresult As Integer
            If iOpMode = RMISConstant.OPMODE.InsertMode Then
                iresult = DAL.MakeInsertQuery(RMISConstant.Constants.TBLUSER, its.ToArray, its.FieldName)
            ElseIf iOpMode = RMISConstant.OPMODE.UpdateMode Then
                iresult = DAL.MakeUpdateQuery(RMISConstant.Constants.TBLUSER, its.FieldName, its.ToArray, "UserId = " & CInt(lblId.Text) & "")
            End If

            ' Only a result of exactly 1 continues to rights saving and the UI refresh; any other
            ' value leaves the edit panel open with no message.
            If iresult = 1 Then
                ' iresult is only compared to 1, so the user's id is fetched again by username to
                ' key the rights rows.
                Dim dsUsers As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLUSER, "username='" & Replace(txtUname.Text, "'", "''") & "'", "")
                If dsUsers.Tables(0).Rows.Count > 0 Then
                    Add_Rights(CInt(dsUsers.Tables(0).Rows(0)("UserId")))
                End If

                ' The logged-in user's status and rights are reloaded using the name from the
                ' login form, so changes to one's own rights reach the main window.
                common.getStatus(frmLogin.txtUname.Text)
                common.set_Right()
                RMISMain.set_right()

                If iOpMode = RMISConstant.OPMODE.InsertMode Then
                    MsgBox("User Inserted")
                ElseIf iOpMode = RMISConstant.OPMODE.UpdateMode Then
                    MsgBox("User Updated")
                End If
                Panel2.Visible = True
                Panel1.Visible = False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

  
    ''' <summary>
    ''' Writes one rights row per root node: RightId from the root's Tag and a Rights string with
    ''' one character per child in tree order, for example children A, B, C with A and C checked
    ''' give "101".
    ''' </summary>
    Private Sub Add_Rights(ByVal UId As Integer)
        Try
            ' Declared as Object, so the tUserRights members below are resolved late-bound at run
            ' time.
            Dim dai As Object

            For i As Integer = 0 To Treeview1.Nodes.Count - 1
                dai = New tUserRights

                dai.UserRightId = 0
                dai.UserId = UId
                dai.RightId = CInt(Treeview1.Nodes(i).Tag)

                For j As Integer = 0 To Treeview1.Nodes(i).Nodes.Count - 1

                    If Treeview1.Nodes(i).Nodes(j).Checked = True Then
                        ' Characters are appended in child order, which is exactly the order
                        ' getUserRight reads them back.
                        dai.Rights = dai.Rights & "1"
                    Else
                        dai.Rights = dai.Rights & "0"
                    End If
                Next
                Dim iresult As Integer
                If iOpMode = RMISConstant.OPMODE.InsertMode Then
                    iresult = DAL.MakeInsertQuery(RMISConstant.Constants.TBLUSERRIGHT, dai.ToArray, dai.FieldName)
                ElseIf iOpMode = RMISConstant.OPMODE.UpdateMode Then
                    ' In update mode the row is matched on both UserId and RightId; the returned
                    ' count is not checked.
                    iresult = DAL.MakeUpdateQuery(RMISConstant.Constants.TBLUSERRIGHT, dai.FieldName, dai.ToArray, "UserId = " & UId & " and RightId = " & dai.RightId & "")
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Try
            ' Modify and Delete both require a selected row; only the first selected index is
            ' used.
            If lsvSearch.SelectedItems.Count = 0 Or lsvSearch.Items.Count = 0 Then
                MsgBox("Please Select At least One Record", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' SubItems(1) holds the UserId placed there by fillUser, in a column hidden at zero
            ' width.
            getUserData(CInt(lsvSearch.Items(lsvSearch.SelectedIndices(0)).SubItems(1).Text))
            getUserRight(CInt(lsvSearch.Items(lsvSearch.SelectedIndices(0)).SubItems(1).Text))
            iOpMode = RMISConstant.OPMODE.UpdateMode
            Panel2.Visible = False
            Panel1.Visible = True
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnModify_Click", Now)
        End Try
    End Sub
    Private Sub fillUser()
        Try
            lsvSearch.ColumnNames = Nothing

            ' The user named Admin is left out of the list, so it cannot be selected for modify or
            ' delete.
            Dim dsUsers As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLUSER, "UserName <> 'Admin'", "")
            Dim i As Integer
            lsvSearch.Columns.Add("UseId")
            lsvSearch.Columns.Add("FirstName")
            lsvSearch.Columns.Add("LastName")
            lsvSearch.Columns(0).Width = 0
            lsvSearch.Columns(1).Width = 0
            lsvSearch.Columns(2).Width = 200
            lsvSearch.Columns(3).Width = 200
            For i = 0 To dsUsers.Tables(0).Rows.Count - 1
                ' Each item's own text stays empty, so UserId, FirstName and LastName land in
                ' SubItems 1 to 3; columns 0 and 1 are given zero width to hide the empty text and
                ' the id.
                Dim objItem As New CommonControls.ListViewItem
                objItem.SubItems.Add(dsUsers.Tables(0).Rows(i).Item("UserId"))
                objItem.SubItems.Add(dsUsers.Tables(0).Rows(i).Item("FirstName"))
                objItem.SubItems.Add(dsUsers.Tables(0).Rows(i).Item("LastName"))
                objItem.Font = New Font("Verdana", 9, FontStyle.Regular)
                lsvSearch.Items.Add(objItem)
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fills the edit fields from the user row and keeps the id in lblId for the update path; if no
    ''' row matches, the fields keep their previous values.
    ''' </summary>
    Private Sub getUserData(ByVal UId As Integer)
        Try
            Dim dsUsers As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLUSER, "UserId= " & UId & "", "")
            If dsUsers.Tables(0).Rows.Count > 0 Then
                lblId.Text = dsUsers.Tables(0).Rows(0).Item("UserId")
                txtFName.Text = dsUsers.Tables(0).Rows(0).Item("FirstName")
                txtLname.Text = dsUsers.Tables(0).Rows(0).Item("LastName")
                txtUname.Text = dsUsers.Tables(0).Rows(0).Item("UserName")
                txtPassword.Text = dsUsers.Tables(0).Rows(0).Item("Passwrd")
                ' The confirmation box is filled with the same password, so the match check in
                ' btnSave_Click passes unless the user edits one of them.
                txtRPassword.Text = txtPassword.Text
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reverses Add_Rights: for each root, the Rights string from the row with the same RightId
    ''' sets each child's checkbox and the root's checkbox.
    ''' </summary>
    Private Sub getUserRight(ByVal UId As Integer)
        Try
            Dim i, j, k, m As Integer
            Dim dsUsers As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLUSERRIGHT, "UserId = " & UId & "", "")
            Dim sRight As String
            Dim dr As DataRow()
            Dim value As String

            For i = 0 To Treeview1.Nodes.Count - 1
                dr = dsUsers.Tables(0).Select("RightId = " & CInt(Treeview1.Nodes(i).Tag) & "")
                If dr.Length > 0 Then
                    sRight = dr(0).Item("Rights")
                Else
                    ' With no stored row the string is empty, and Mid past the end returns an
                    ' empty string, so every child under that root is unchecked.
                    sRight = ""
                End If
                For j = 0 To Treeview1.Nodes(i).Nodes.Count - 1

                    ' Character j+1 belongs to child j; for "101" the first and third children are
                    ' checked and the second is not.
                    value = Mid(sRight, j + 1, 1)
                    If value = "1" Then
                        Treeview1.Nodes(i).Nodes(j).Checked = True
                        Treeview1.Nodes(i).Checked = True
                    Else
                        Treeview1.Nodes(i).Nodes(j).Checked = False
                        ' After each unchecked child the checked children are recounted and the
                        ' parent cleared if none remain; for "01" the parent is cleared at j=0 and
                        ' checked again at j=1.
                        k = 0
                        For m = 0 To Treeview1.Nodes(i).Nodes.Count - 1
                            If Treeview1.Nodes(i).Nodes(m).Checked = True Then
                                k = k + 1
                            End If
                        Next
                        If k = 0 Then
                            Treeview1.Nodes(i).Checked = False
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If lsvSearch.SelectedItems.Count = 0 Or lsvSearch.Items.Count = 0 Then
                MsgBox("Please Select At least One Record", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The user row is deleted first, then all of that user's rights rows by the same id;
            ' the list reloads even when the answer is No.
            If MsgBox("Are you sure you want to delete user?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DAL.MakeDeleteQuery(RMISConstant.Constants.TBLUSER, "UserId=" & CInt(lsvSearch.Items(lsvSearch.SelectedIndices(0)).SubItems(1).Text) & "")
                DAL.MakeDeleteQuery(RMISConstant.Constants.TBLUSERRIGHT, "UserId=" & CInt(lsvSearch.Items(lsvSearch.SelectedIndices(0)).SubItems(1).Text) & "")

            End If
            fillUser()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

    End Sub
    Private Sub UserRight()
        Try
            ' Admins keep all three buttons; other users need the matching position in their
            ' status, "100" for add, "010" for modify and "001" for delete, and this method only
            ' disables buttons, never re-enables them.
            If common.G_IsAdmin = False And common.Check_Right(common.G_UserStatus, "100") = False Then
                btnAdd.Enabled = False
            End If
            If common.G_IsAdmin = False And common.Check_Right(common.G_UserStatus, "010") = False Then
                btnModify.Enabled = False
            End If
            If common.G_IsAdmin = False And common.Check_Right(common.G_UserStatus, "001") = False Then
                btnDelete.Enabled = False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
