' Maintains the special-list table: a list view shows every row, and a hidden edit panel (Panel1)
' is used to add or change one row while the list panel (Panel2) is disabled. The field iOpMode is
' set by the Add or Modify button and read by Save, so Save must follow one of them. After each
' insert or delete, ListLimit re-reads the table and the row limit to decide whether Add stays
' enabled. Errors in the helpers are rethrown and logged by the calling event handler.
Imports RMISConstant
Public Class frmList


    ''' <summary>
    ''' Set to ADDNEW by btnAdd_Click or UPDATE by btnModify_Click; btnSave_Click branches on it to
    ''' choose insert or update.
    ''' </summary>
    Dim iOpMode As OPMODE

    Private Sub frmList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Any failure in fillgrid or ListLimit is rethrown and logged here, which leaves the
            ' panels in their designer state.
            Call fillgrid()


            Panel2.Enabled = True
            Panel1.Visible = False
            Call ListLimit()

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmList_Load", Now)
        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds the list view from the full table, with no filter or sort passed to the query.
    ''' </summary>
    Private Sub fillgrid()

        Try

            Dim ds As DataSet
            Dim lvwItem As CommonControls.ListViewItem
            Dim i As Integer

            ds = DAL.MakeSelectQuery(Constants.TBLSPECIALLIST, "", "")
            lsvList.Items.Clear()

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The item gets no text of its own, so the added columns land at SubItems 1 to 4
                ' (pk, number, name, enabled); the Modify and Delete handlers read them back by
                ' those indices.
                lvwItem = New CommonControls.ListViewItem
                lvwItem.SubItems.Add(ds.Tables(0).Rows(i).Item("pk_list"))
                lvwItem.SubItems.Add(ds.Tables(0).Rows(i).Item("ListNum"))
                lvwItem.SubItems.Add(ds.Tables(0).Rows(i).Item("ListName").ToString)
                lvwItem.SubItems.Add(ds.Tables(0).Rows(i).Item("IsEnable"))

                lvwItem.Font = New Font("Verdana", 9, FontStyle.Regular)
                lsvList.Items.Add(lvwItem)

            Next

        Catch ex As Exception

            Throw

        End Try


    End Sub


    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Try

            ' Only the first selected row is used when several are selected.
            If lsvList.SelectedItems.Count = 0 Or lsvList.Items.Count = 0 Then
                MsgBox("Please Select At least One Record", MsgBoxStyle.Information)
                Exit Sub
            End If

            Panel2.Enabled = False
            Panel1.Visible = True
            iOpMode = OPMODE.UPDATE
            ' The primary key is kept in lblpk so Save can exclude this row from the duplicate
            ' check and target it in the update.
            lblpk.Text = CInt(lsvList.Items(lsvList.SelectedIndices(0)).SubItems(1).Text)
            txtListNumber.Text = CInt(lsvList.Items(lsvList.SelectedIndices(0)).SubItems(2).Text)
            txtListName.Text = lsvList.Items(lsvList.SelectedIndices(0)).SubItems(3).Text
            chkEnable.Checked = CBool(lsvList.Items(lsvList.SelectedIndices(0)).SubItems(4).Text)

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnModify_Click", Now)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel2.Enabled = True
        Panel1.Visible = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Stops before any database work if the form-level validation reports a problem.
            If Not (CommonLib.CTRL.checkall(Me, erp, True)) Then Exit Sub

            Dim dsCK As DataSet
            Dim i As Integer

            If iOpMode = OPMODE.ADDNEW Then

                ' A non-numeric list number makes CInt throw here; the exception is logged by the
                ' handler below and nothing is saved.
                dsCK = DAL.MakeSelectQuery(Constants.TBLSPECIALLIST, "listnum = " & CInt(txtListNumber.Text) & "", "")
                If dsCK.Tables(0).Rows.Count > 0 Then
                    MsgBox("This list number is already exist")
                    txtListNumber.Focus()
                    Exit Sub
                End If

                Dim ds As New tSpecialList
                ds.ListNum = CInt(txtListNumber.Text)
                ds.ListName = txtListName.Text
                ds.IsEnable = chkEnable.Checked
                ds.LastRefreshOn = Now()
                i = DAL.MakeInsertQuery(Constants.TBLSPECIALLIST, ds.ToArray, ds.FieldName)
                If i > 0 Then
                    MsgBox("List is inserted")
                    Call fillgrid()
                    Panel2.Enabled = True
                    Panel1.Visible = False
                    Call ListLimit()
                End If

            ElseIf iOpMode = OPMODE.UPDATE Then

                ' Excludes the row being edited, so keeping its own number passes: editing pk 7
                ' with number 3 only fails if another row has number 3.
                dsCK = DAL.MakeSelectQuery(Constants.TBLSPECIALLIST, "listnum = " & CInt(txtListNumber.Text) & " and pk_list <> " & CInt(lblpk.Text) & "", "")
                If dsCK.Tables(0).Rows.Count > 0 Then
                    MsgBox("This list number is already exist")
                    txtListNumber.Focus()
                    Exit Sub
                End If

                Dim ds As New tSpecialList
                ds.ListNum = CInt(txtListNumber.Text)
                ds.ListName = txtListName.Text
                ds.IsEnable = chkEnable.Checked
                ds.LastRefreshOn = Now()
                ' The row count is unchanged by an update, so ListLimit is not called again here.
                i = DAL.MakeUpdateQuery(Constants.TBLSPECIALLIST, ds.FieldName, ds.ToArray, "pk_list = " & CInt(lblpk.Text) & "")
                If i > 0 Then
                    MsgBox("List is updated")
                    Call fillgrid()
                    Panel2.Enabled = True
                    Panel1.Visible = False
                End If

            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Panel2.Enabled = False
        Panel1.Visible = True
        iOpMode = OPMODE.ADDNEW
        txtListNumber.Text = ""
        txtListName.Text = ""
        chkEnable.Checked = False
    End Sub

    ''' <summary>
    ''' Enables Add only while the row count is strictly below max_list in the first row of the
    ''' limit table; with a limit of 5, 4 rows keep Add on and 5 rows turn it off. An empty limit
    ''' table makes Rows(0) throw, which is rethrown.
    ''' </summary>
    Private Sub ListLimit()
        Try
            Dim dsMaxCount As DataSet
            Dim ds As DataSet

            dsMaxCount = DAL.MakeSelectQuery(Constants.TBLMAXSPECIALLIst, "", "")
            ds = DAL.MakeSelectQuery(Constants.TBLSPECIALLIST, "", "")

            If CInt(dsMaxCount.Tables(0).Rows(0).Item("max_list").ToString) > ds.Tables(0).Rows.Count Then
                btnAdd.Enabled = True
            Else
                btnAdd.Enabled = False
            End If
        Catch ex As Exception
            Throw
        End Try
       
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try

            If lsvList.SelectedItems.Count = 0 Or lsvList.Items.Count = 0 Then
                MsgBox("Please Select At least One Record", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim PkNo As Integer

            ' The pk column from fillgrid is converted to Integer on assignment.
            PkNo = lsvList.Items(lsvList.SelectedIndices(0)).SubItems(1).Text

            If MsgBox("Are you sure you want to delete this list", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DAL.MakeDeleteQuery(Constants.TBLSPECIALLIST, "pk_list = " & PkNo & "")
                Call fillgrid()
                ' A delete drops the count, so this can re-enable Add after the limit had been
                ' reached.
                Call ListLimit()
            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnDelete_Click", Now)
        End Try

    End Sub
End Class
