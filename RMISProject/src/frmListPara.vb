' Lets the user pick a special list from a combo box, move parameters between an unassigned view
' (lsvFrom) and an assigned view (lsvTo), and save the assigned set. Load fills the combo from
' TBLSPECIALLIST. Choosing a list stores its key in LstNum, shows its name and calls
' fillParameter, which fills both views from two queries. Add and Delete move the selected items
' between the views. Save replaces every stored row for LstNum with one row per item in lsvTo, so
' it depends on LstNum having been set by a selection.
Imports RMISConstant.Constants
Public Class frmListPara
#Region " Variables "
    ' Declared Variables
    Private lDsList As DataSet
    ''' <summary>
    ''' Key (pk_list) of the chosen list, set in cmblistnum_SelectedIndexChanged and read by
    ''' fillParameter and btnSave_Click.
    ''' </summary>
    Private LstNum As Integer
#End Region

#Region " User Methods "
    ' User Methods are Called here

    Private Sub fillcombo(ByVal cmb As CommonControls.ComboBox, ByVal ds As DataSet, ByVal item As String, Optional ByVal item1 As String = "")
        Try
            ' The source is detached first so the new member names are set with nothing bound, and
            ' the table is attached last.
            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            cmb.DataSource = ds.Tables(0)
        Catch ex As Exception
            ' Rethrows so the calling handler logs the error under its own name.
            Throw
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim t As DataTable = New DataTable
        Try
            Dim i, idx, idx1, cnt As Integer
            Dim lvi As CommonControls.ListViewItem
            lvi = New CommonControls.ListViewItem
            If lsvFrom.SelectedItems.Count > 0 Then
                For i = 0 To lsvFrom.Items.Count - 1
                    If cnt = 1 Then
                        ' idx1 counts the items already moved, so i - idx1 gives each original
                        ' position's current index. Both branches compute the same value.
                        idx = i - idx1
                        cnt = 0
                    Else
                        idx = i - idx1
                    End If

                    ' Example with A, B and C where A and B are selected: at i=0, idx=0 and A
                    ' moves; at i=1, idx=0 is now B, which moves; at i=2, idx=0 is C, which is
                    ' unselected and stays.
                    If lsvFrom.Items(idx).Selected Then
                        lvi = lsvFrom.Items.Item(lsvFrom.SelectedIndices.Item(0))
                        lsvFrom.Items.RemoveAt(lsvFrom.SelectedIndices.Item(0))
                        ' Inserting at Items.Count appends the item to the end of lsvTo.
                        lsvTo.Items.Insert(lsvTo.Items.Count, lvi)

                        cnt = 1
                        idx1 = idx1 + 1
                    End If
                Next
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnAdd_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors btnAdd_Click and moves the selected items from lsvTo back to lsvFrom.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim t As DataTable = New DataTable
        Try
            Dim i, idx, idx1, cnt As Integer
            Dim lvi As CommonControls.ListViewItem
            lvi = New CommonControls.ListViewItem
            If lsvTo.SelectedItems.Count > 0 Then
                For i = 0 To lsvTo.Items.Count - 1
                    If cnt = 1 Then
                        idx = i - idx1
                        cnt = 0
                    Else
                        idx = i - idx1
                    End If
                    If lsvTo.Items(idx).Selected Then
                        lvi = lsvTo.Items.Item(lsvTo.SelectedIndices.Item(0))
                        lsvTo.Items.RemoveAt(lsvTo.SelectedIndices.Item(0))
                        lsvFrom.Items.Insert(lsvFrom.Items.Count, lvi)
                        cnt = 1
                        idx1 = idx1 + 1
                    End If
                Next
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnDelete_Click", Now)
        End Try
    End Sub

    Private Sub cmblistnum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmblistnum.Click
    End Sub

    Private Sub frmListPara_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The whole list table is kept in lDsList so the selection handler can look up
            ' ListName by pk_list.
            lDsList = MakeSelectQuery(TBLSPECIALLIST, "", "")
            lblListName.Text = ""
            fillcombo(cmblistnum, lDsList, "listnum", "pk_list")
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmListPara_Load", Now)
        End Try
    End Sub

    Private Sub fillParameter()
        Dim arl As New ArrayList
        Try

            ' The same list, holding "listNum" and then LstNum, is passed to both the assigned and
            ' the unassigned parameter queries.
            arl.Add("listNum")
            arl.Add(LstNum)
            Dim ds As DataSet = MakeQuery(QASSIGNPARAMETER, arl)
            Dim Dsfrom As DataSet = MakeQuery(QUNASSIGNPARAMETER, arl)
            lsvTo.Items.Clear()
            lsvFrom.Items.Clear()
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim lvi As CommonControls.ListViewItem
                lvi = New CommonControls.ListViewItem
                ' The item text stays empty, para_num goes in SubItems(1) and para_name in
                ' SubItems(2). btnSave_Click reads the number back from SubItems(1).
                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("para_num"))
                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("para_name"))
                lvi.Font = New Font("verdana", 9, FontStyle.Regular)
                lsvTo.Items.Add(lvi)
            Next

            For i = 0 To Dsfrom.Tables(0).Rows.Count - 1
                Dim lvi As CommonControls.ListViewItem
                lvi = New CommonControls.ListViewItem
                lvi.SubItems.Add(Dsfrom.Tables(0).Rows(i).Item("para_num"))
                lvi.SubItems.Add(Dsfrom.Tables(0).Rows(i).Item("para_name"))
                lvi.Font = New Font("verdana", 9, FontStyle.Regular)
                lsvFrom.Items.Add(lvi)
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

    Private Sub cmblistnum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmblistnum.SelectedIndexChanged
        Dim rows1() As DataRow
        Try
            ' Nothing happens while the combo shows no text.
            If cmblistnum.Text <> "" Then
                LstNum = cmblistnum.SelectedValue
                ' The filter is built by concatenation, so LstNum 5 gives "pk_list=5". No match
                ' leaves the previous label text in place.
                rows1 = lDsList.Tables(0).Select("pk_list=" + CStr(LstNum) + "")
                If rows1.Length > 0 Then
                    lblListName.Text = rows1(0).Item("ListName").ToString()
                End If

                fillParameter()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "cmblistnum_SelectedIndexChanged", Now)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim t As DataTable = New DataTable
        Dim cnt As Integer
        Dim tspcllstparam As New tSpecialListParameter
        Try
            t.Columns.Add("ParaNum")
            t.Columns.Add("ListNum")
            Dim i As Integer

            If lsvTo.Items.Count > 0 Then
                For i = 0 To lsvTo.Items.Count - 1

                    If i = 0 Then
                        ' The delete runs once, on the first pass, and only when lsvTo has items.
                        ' An empty lsvTo leaves the stored rows untouched and shows the message
                        ' below instead.
                        cnt = MakeDeleteQuery(TBLSPECIALLISTPARAMETER, "ListNum=" + CStr(LstNum) + "")
                    End If

                    Dim r As DataRow = t.NewRow
                    ' A non-numeric number makes CInt throw. The Catch then logs it, and the rows
                    ' already deleted are not reinserted.
                    r(0) = CInt(lsvTo.Items.Item(i).SubItems(1).Text)
                    r(1) = LstNum
                    t.Rows.Add(r)
                Next
                tspcllstparam.Id = 0
                tspcllstparam.ParaNum = 0
                tspcllstparam.ListNum = 0
                ' The object supplies the field names and value array that InsertQuery uses along
                ' with the rows in t.
                cnt = InsertQuery(t, tspcllstparam.FieldName(), tspcllstparam.ToArray(), TBLSPECIALLISTPARAMETER)

                ' "Saved" appears only when InsertQuery returns a positive count.
                If cnt > 0 Then
                    MsgBox("Saved")
                End If
            Else
                MsgBox("Please add atleast one parameter")
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try
    End Sub
End Class
