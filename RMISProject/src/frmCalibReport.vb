' Lists the current node's MVS points in a combo box, reads the chosen point's parameters from the
' device in batches on Collect, shows parameter number, name and value in a list view, and saves
' those rows as tab-separated text. openMenu resets frmmain's shared flags and counters, then
' drives its requests through frmmain.R_ReqResp. FillGrid then pairs each row of the shared MVSDs
' table with the same index in the shared para_val array, so the two must line up row for row.
Imports System.IO

Public Class frmCalibReport

    Public Shared MVSDs As DataSet
    Public Shared MVSPt As Integer
    Public Shared MVSLogicNum As Integer
    Public Shared MVSTotPara As Integer
    Public Shared MVSStart As Integer

    Dim obj As New ROC

    ''' <summary>
    ''' Indices 0 to 101, one per MVSDs row in FillGrid, so a point type with more than 102
    ''' parameter rows would go past the end.
    ''' </summary>
    Public Shared para_val(101) As String

    Private Sub frmCalibReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Para2 As New Collections.ArrayList
            Para2.Add("@node_id")
            Para2.Add(NodeId)
            Dim IOds As DataSet = DAL.MakeQuery(RMISConstant.Constants.QGETIO, Para2)
            ' Only MVS-type logic numbers for this node are listed, sorted by logic number; the
            ' combo shows IoName and returns logicnumber as SelectedValue.
            Dim IODs_ids As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCEXISTIOLOGICNUM, "fk_node_id=" & NodeId & " and type = 'MVS'", "logicnumber")
            fillcombo(cmbMVS, IODs_ids, "IoName", "logicnumber")
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmCalibReport_Load", Now)
        End Try
    End Sub
    Private Sub fillcombo(ByVal cmb As CommonControls.ComboBox, ByVal ds As DataSet, ByVal item As String, Optional ByVal item1 As String = "")
        Try
            ' The source is cleared before the members change, and the new table is bound last, so
            ' binding happens once with the new member names.
            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            cmb.DataSource = ds.Tables(0)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub cmbMVS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMVS.SelectedIndexChanged

    End Sub

    Sub openMenu()

        Dim p, logicnum1, tot_para As Integer
        Dim str As String

        Try
            ' When not connected no request is sent, but btnCollect still calls FillGrid
            ' afterwards.
            If connected = True Then
                frmmain.All_Recd = False
                frmmain.count = 0
                frmmain.full_response = ""
                frmmain.Second_Req = False
                ' With no selection SelectedValue is Nothing, so ToString throws and the error is
                ' logged by btnCollect's handler.
                logicnum1 = CInt(cmbMVS.SelectedValue.ToString)
                Dim ds As DataSet

                Dim pointtype As Integer = CInt(Node.Parent.Tag.ToString)

                Dim skiprow As Integer = 0
                Dim para2 As New Collections.ArrayList
                para2.Add("roctypeid")
                para2.Add(ROCCommon.RocType)
                para2.Add("pointtype")
                para2.Add(pointtype)
                ds = DAL.MakeQuery(RMISConstant.Constants.QGETPARAMETER, para2)

                ' skiprow is 0, so every parameter row defined for this ROC type and point type is
                ' requested.
                frmmain.total_para = ds.Tables(0).Rows.Count() - skiprow
                tot_para = frmmain.total_para
                Dim start As Integer = 0

                ' The progress bar wraps to 0 whenever another 20 would reach Maximum, so Value
                ' never goes past Maximum.
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                ' Full batches of 50 go first; for 120 parameters the requests are (count 50,
                ' start 0) and (50, 50), leaving 20 for the final request at start 100.
                While tot_para >= 50
                    p = 50
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20

                    str = obj.ROCOpCode167(pointtype, logicnum1, p, start)

                    LogGen(str, "Request")
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20

                    frmmain.R_ReqResp(str)

                    ' Every request after the first is sent with Second_Req already True, and
                    ' count grows by one per batch.
                    frmmain.Second_Req = True
                    tot_para = tot_para - p
                    start = start + p
                    frmmain.count = frmmain.count + 1
                End While

                ' All_Recd is set before the final partial request is sent. If the total is an
                ' exact multiple of 50, such as 100, the loop sends two batches, tot_para ends at
                ' 0, and the ElseIf only sets All_Recd.
                If tot_para <= 50 And tot_para <> 0 Then
                    frmmain.All_Recd = True
                    frmmain.count = frmmain.count + 1
                    LogGen(str, "Request")
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20

                    str = obj.ROCOpCode167(pointtype, logicnum1, tot_para, start)
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20
                    frmmain.R_ReqResp(str)

                ElseIf tot_para = 0 Then

                    frmmain.All_Recd = True

                End If

            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub FillGrid()
        Dim litem As CommonControls.ListViewItem
        Try
            For i As Integer = 0 To MVSDs.Tables(0).Rows.Count() - 1

                ' A new item's own text is subitem 0 and stays empty, so parameter, name and value
                ' land in columns 1 to 3.
                litem = New CommonControls.ListViewItem
                litem.SubItems.Add(MVSDs.Tables(0).Rows(i)("Parameter"))
                litem.SubItems.Add(MVSDs.Tables(0).Rows(i)("Name"))
                If MVSDs.Tables(0).Rows(i)("DataType") = "BIN" Then
                    ' para_val is overwritten with the converted value, so a second pass over the
                    ' same data would convert the already converted text again.
                    para_val(i) = obj.bin_to_dec(para_val(i), 128)
                End If
                litem.SubItems.Add(para_val(i))
                ListViewGrid1.Items.Add(litem)
                litem.Font = New Font("Verdana", 9.25!, FontStyle.Regular)

            Next
        Catch ex As Exception

            Throw
        End Try
    End Sub
    Private Sub btnCollect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Try

            ' Cleared first so a new collection replaces the rows instead of adding to them.
            ListViewGrid1.Items.Clear()

            lblMVS.Text = cmbMVS.Text
            openMenu()

            FillGrid()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnCollect_click", Now)
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            If ListViewGrid1.Items.Count > 0 Then
                Dim file_path As String

                ' Reset empties FileName, so cancelling the dialog leaves an empty path and
                ' nothing is written.
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                file_path = SaveFileDialog1.FileName
                If file_path <> "" Then save_to_File(file_path)

            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try

    End Sub
    Private Sub save_to_File(ByVal file_path As String)


        ' Create mode creates the file or empties an existing one, so a save replaces the file.
        Dim fs As New FileStream(file_path, FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim sw As New StreamWriter(fs)
        Dim line As String
        Dim i, j As Integer
        Try
            sw.BaseStream.Seek(0, SeekOrigin.End)
            line = "Parameter Number" & vbTab & "Parameter Name" & vbTab & "Value"
            sw.WriteLine(line)
            For i = 0 To ListViewGrid1.Items.Count - 1
                line = ""
                ' Column 0 is skipped because it is always empty, and each data line ends with a
                ' trailing tab.
                For j = 1 To ListViewGrid1.Columns.Count - 1
                    line = line & ListViewGrid1.Items(i).SubItems(j).Text & vbTab
                Next
                sw.WriteLine(line)
            Next
            sw.Close()
            MsgBox("New file is created")
        Catch ex As Exception
            Throw
        Finally
            sw.Close()
        End Try

    End Sub
End Class
