' Maintains the list of special parameters, which are soft-deleted rather than removed. Panel2
' holds the list and its buttons, and Panel1 holds the edit box. Opening Panel1 disables Panel2
' until a save succeeds or Cancel is pressed. The Add and Modify buttons set the operation mode,
' which decides whether Save inserts or updates; for edits, the selected key is carried in lblPk.
' After each successful write, fillGrid reloads the list from the table.
Imports System
Imports System.Data
Imports System.data.sqlclient
Imports CommonControls
Imports CommonLib
Imports RMISConstant.Constants
Imports RMISConstant

Public Class frmSpecPara
    ''' <summary>
    ''' Set by btnAdd and btnModify and read by btnSave; it is reset to ADD after every successful
    ''' save.
    ''' </summary>
    Dim iOpMode As OPMODE
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Panel2.Enabled = False
        Panel1.Visible = True
        iOpMode = OPMODE.ADD
        txtPara.Text = ""
        txtPara.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dsTest As DataSet
        Dim iResult As Integer
        Dim Parameter As New tSpecialParameter
        Dim tmpLVI As New ListViewItem
        Try
            ' When the form-level check returns False, Save stops here and nothing is written.
            If CTRL.checkall(Me, erp, True) = False Then Exit Sub
            If iOpMode = OPMODE.ADD Then
                ' Single quotes are doubled, so O'Neil becomes O''Neil inside the SQL literal.
                ' Only non-deleted rows count, so a name held by a deleted row can be reused.
                dsTest = MakeSelectQuery(TBLSPECIALPARAMETER, "para_name='" & Replace(Trim(txtPara.Text), "'", "''") & "' and is_deleted = 0", "")
                If dsTest.Tables(0).Rows.Count > 0 Then
                    MsgBox("This name is already exist")
                    txtPara.Focus()
                    Exit Sub
                End If
                Parameter.Para_Name = txtPara.Text
                Parameter.IsDeleted = 0
                iResult = MakeInsertQuery(TBLSPECIALPARAMETER, Parameter.ToArray, Parameter.FieldName)
                ' The panel closes only when at least one row was inserted; otherwise it stays
                ' open without a message.
                If iResult > 0 Then
                    iOpMode = OPMODE.ADD
                    fillGrid()
                    MsgBox("Parameter is inserted")
                    Panel2.Enabled = True
                    Panel1.Visible = False
                End If
            ElseIf iOpMode = OPMODE.EDIT Then
                ' The row being edited is excluded by its para_num, so saving an unchanged name is
                ' not treated as a duplicate. Val returns 0 for non-numeric label text.
                dsTest = MakeSelectQuery(TBLSPECIALPARAMETER, "para_name='" & Replace(Trim(txtPara.Text), "'", "''") & "' and is_deleted = 0 and para_num <> " & Val(lblPk.Text) & "", "")
                If dsTest.Tables(0).Rows.Count > 0 Then
                    MsgBox("This name is already exist")
                    txtPara.Focus()
                    Exit Sub
                End If
                Parameter.Para_Name = txtPara.Text
                Parameter.IsDeleted = 0
                ' Every field of Parameter is written, including IsDeleted = 0, to the row whose
                ' para_num matches the key held in lblPk.
                iResult = MakeUpdateQuery(TBLSPECIALPARAMETER, Parameter.FieldName, Parameter.ToArray, "para_num = " & Val(lblPk.Text) & "")
                If iResult > 0 Then
                    iOpMode = OPMODE.ADD
                    fillGrid()
                    MsgBox("Parameter is updated")
                    Panel2.Enabled = True
                    Panel1.Visible = False
                End If

            End If
        Catch ex As Exception
            ' Errors are logged rather than shown, and the edit panel stays open.
            SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the list from all non-deleted rows and is called after each insert, update and
    ''' delete.
    ''' </summary>
    Private Sub fillGrid()
        Dim iCount As Integer
        Dim dsTest As DataSet
        Dim tmpLvi As ListViewItem
        Try
            lsvSearch.Items.Clear()
            dsTest = MakeSelectQuery(TBLSPECIALPARAMETER, "is_deleted = 0", "Para_Num")
            For iCount = 0 To dsTest.Tables(0).Rows.Count - 1
                ' A new item's own text is SubItems(0) and stays empty, so Para_Num lands at
                ' SubItems(1) and the name at SubItems(2); btnModify and btnDelete read those
                ' indices.
                tmpLvi = New ListViewItem
                tmpLvi.SubItems.Add(dsTest.Tables(0).Rows(iCount).Item("Para_Num"))
                tmpLvi.SubItems.Add(dsTest.Tables(0).Rows(iCount).Item("Para_Name"))
                tmpLvi.Font = New Font("verdana", 9, FontStyle.Regular)
                lsvSearch.Items.Add(tmpLvi)
            Next
        Catch ex As Exception
            ' Rethrows, so the caller's handler logs the error under the caller's method name.
            Throw
        End Try
    End Sub

    Private Sub frmSpecPara_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Panel1.Visible = False
            Panel2.Visible = True
            fillGrid()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmSpecPara_Load", Now)
        End Try
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel2.Enabled = True
        Panel1.Visible = False
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Try
            ' SelectedIndices(0) below needs a selection, and only the first selected item is
            ' used.
            If lsvSearch.SelectedItems.Count = 0 Or lsvSearch.Items.Count = 0 Then
                MsgBox("Please Select At least One Record", MsgBoxStyle.Information)
                Exit Sub
            End If
            Panel2.Enabled = False
            Panel1.Visible = True
            iOpMode = OPMODE.EDIT
            ' The key is parked in lblPk so that btnSave can build its WHERE clauses from it.
            lblPk.Text = CInt(lsvSearch.Items(lsvSearch.SelectedIndices(0)).SubItems(1).Text)
            txtPara.Text = lsvSearch.Items(lsvSearch.SelectedIndices(0)).SubItems(2).Text
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnModify_Click", Now)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim iCount As Integer
        Dim dsKey As DataSet
        Dim tmpLvi As ListViewItem
        Try
            lsvSearch.Items.Clear()
            If txtParaName.Text <> "" Then
                ' This is a prefix match, so "Temp" finds "Temperature". An empty box falls
                ' through to listing every non-deleted row.
                dsKey = (MakeSelectQuery(TBLSPECIALPARAMETER, "para_name like '" & Replace(Trim(txtParaName.Text), "'", "''") & "%' and is_deleted=0 ", ""))
                For iCount = 0 To dsKey.Tables(0).Rows.Count - 1
                    tmpLvi = New ListViewItem
                    tmpLvi.SubItems.Add(dsKey.Tables(0).Rows(iCount).Item("Para_Num"))
                    tmpLvi.SubItems.Add(dsKey.Tables(0).Rows(iCount).Item("para_name"))
                    tmpLvi.Font = New Font("verdana", 9, FontStyle.Regular)
                    lsvSearch.Items.Add(tmpLvi)
                Next
            Else
                dsKey = (MakeSelectQuery(TBLSPECIALPARAMETER, "is_deleted=0", ""))
                For iCount = 0 To dsKey.Tables(0).Rows.Count - 1
                    tmpLvi = New ListViewItem
                    tmpLvi.SubItems.Add(dsKey.Tables(0).Rows(iCount).Item("Para_Num"))
                    tmpLvi.SubItems.Add(dsKey.Tables(0).Rows(iCount).Item("para_name"))
                    tmpLvi.Font = New Font("verdana", 9, FontStyle.Regular)
                    lsvSearch.Items.Add(tmpLvi)
                Next
            End If
            ' The search box is cleared after every search, whether or not anything matched.
            txtParaName.Text = ""
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnSearch_Click", Now)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iPara_Num As Integer
        Dim strPara_Name As String
        Dim Parameter As New tSpecialParameter
        Try
            If lsvSearch.SelectedItems.Count = 0 Or lsvSearch.Items.Count = 0 Then
                MsgBox("Please Select At least One Record", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The key and name are taken from the same sub-item positions that fillGrid and the
            ' search fill.
            iPara_Num = CInt(lsvSearch.Items(lsvSearch.SelectedIndices(0)).SubItems(1).Text)
            strPara_Name = lsvSearch.Items(lsvSearch.SelectedIndices(0)).SubItems(2).Text
            ' The delete is soft: the row keeps its name and only its deleted flag is set. The
            ' update's result is not checked, and the grid is reloaded either way.
            If MsgBox("Are you sure you want to delete this parameter", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Parameter.Para_Name = strPara_Name
                Parameter.IsDeleted = True
                MakeUpdateQuery(TBLSPECIALPARAMETER, Parameter.FieldName, Parameter.ToArray, "para_num=" & iPara_Num & "")
                fillGrid()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnDelete_Click", Now)
        End Try
    End Sub
End Class
