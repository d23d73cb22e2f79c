' Lets the user pick a point type, logic number and parameter, and writes them back into a
' caller's textbox as "pointtype,logicnumber,parameter", with "0,0,0" meaning undefined. The
' caller sets txt, frm, para and ptCount before the form loads, and OK or Cancel re-enables frm.
' On load, the point-type list is limited to the abbreviations in para, then the triple already in
' txt is parsed to preselect all three lists. Changing the point type rebinds the logic-number
' list from LogicDs and reloads the parameter list from the database.
Imports CommonControls
Imports RMISConstant
Imports System.Data.SqlClient
Imports RMISConstant.BusinessRule

Public Class frmTLP
    ''' <summary>
    ''' Only the first ptCount entries are read, as allowed point-type abbreviations.
    ''' </summary>
    Public Shared para(101) As String
    Public ptCount As Integer
    Public frm As System.Windows.Forms.Form
    Public txt As CommonControls.Textbox
    Dim LogicDs As DataSet


    Private Sub frmTLP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Loaded before the point-type list is bound, because the point-type handler filters
            ' this table to fill the logic-number list.
            LogicDs = DAL.MakeSelectQuery(Constants.TBLROCEXISTIOLOGICNUM, "fk_node_id=" & common.NodeId & "", "")

            Dim i As Integer
            Dim j, k As Integer
            Dim isFound As Boolean = False
            Dim tmpTxt, val As String
            LoadPointTypes()

            If txt.Text = "0,0,0" Then
                lstPointType.Text = "Undefined"
                Exit Sub
            End If

            tmpTxt = txt.Text
            ' Splits off the first field, e.g. "3,12,5" gives val "3" and leaves "12,5" in tmpTxt.
            j = InStr(tmpTxt, ",")
            val = Mid(tmpTxt, 1, j - 1)
            tmpTxt = Mid(tmpTxt, j + 1)

            'setting current point type
            For i = 0 To lstPointType.Items.Count - 1
                ' Selecting each row in turn raises the point-type handler, so once the match is
                ' found the other two lists already hold that point type's rows.
                lstPointType.SetSelected(i, True)
                If lstPointType.SelectedValue = val Then
                    isFound = True
                    Exit For
                End If
            Next
            'point type 
            If Not isFound Then
                ' Falls back to the inserted "Undefined" row when the stored point type is not in
                ' the filtered list.
                lstPointType.Text = "Undefined"
                Exit Sub
            End If

            k = InStr(tmpTxt, ",")
            val = Mid(tmpTxt, 1, k - 1)
            tmpTxt = Mid(tmpTxt, k + 1)

            ' With "12,5" left, this selects logic number 12 and the parameter becomes 5.
            lstLogicNumber.SelectedValue = CLng(val)

            val = tmpTxt
            lstParameter.SelectedValue = CLng(val)


        Catch ex As Exception
            ' Errors are only logged, so the form can open with a partial selection.
            common.SystemErrorLog(ex, Me.Name, "frmTLP_Load", Now)
        End Try
    End Sub

    Public Sub LoadPointTypes()
        Try
            Dim Ds As DataSet
            Dim Dt As DataTable
            Dim Dv As DataView
            Dim Al As New ArrayList
            Dim i As Integer
            Dim rowObj As DataRow
            Dim selcriteria As String = ""

            Al.Add("@roctype")
            Al.Add(ROCCommon.RocType)
            Ds = DAL.MakeQuery(Constants.QPOINTTYPE, Al)

            ' With ptCount 2 and para holding "A" and "B", the filter becomes "abbrev='A' or
            ' abbrev='B' or abbrev='Dummy'".
            For i = 0 To ptCount - 1
                If i = 0 Then
                    selcriteria = "abbrev='" & para(i) & "'"
                Else
                    selcriteria = selcriteria & " or abbrev='" & para(i) & "'"
                End If
            Next i

            ' Keeps the inserted placeholder row visible whatever para holds.
            selcriteria = selcriteria & " or abbrev='Dummy'"

            Dt = Ds.Tables(0)
            rowObj = Dt.NewRow
            rowObj("description") = "Undefined"
            rowObj("pointtype") = "-1"
            rowObj("abbrev") = "Dummy"
            ' Inserted at index 0 so "Undefined", with pointtype -1, is listed first.
            Dt.Rows.InsertAt(rowObj, 0)
            Dv = Dt.DefaultView
            Dv.RowFilter = selcriteria
            lstPointType.DisplayMember = "description"
            lstPointType.ValueMember = "pointtype"
            lstPointType.DataSource = Dv
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frm.Enabled = True
        Me.Close()
    End Sub

    Private Sub lstPointType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPointType.SelectedIndexChanged
        Try
            Dim dt As DataTable
            Dim dv As DataView
            Dim al As New ArrayList
            Dim Ds As DataSet
            dt = LogicDs.Tables(0)
            dv = dt.DefaultView
            dv.RowFilter = "pointtype=" & lstPointType.SelectedValue & ""

            lstLogicNumber.DisplayMember = "IOName"
            lstLogicNumber.ValueMember = "logicnumber"
            lstLogicNumber.DataSource = dv

            al.Add("@roctype")
            al.Add(ROCCommon.RocType)
            al.Add("@pointtype")
            al.Add(lstPointType.SelectedValue)

            Ds = DAL.MakeQuery(Constants.QTLP, al)
            lstParameter.DisplayMember = "Name"
            lstParameter.ValueMember = "parameter"
            lstParameter.DataSource = Ds.Tables(0)


        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "lstPointType_SelectedIndexChanged", Now)
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            ' Writes the same "0,0,0" that the load routine treats as undefined.
            If lstPointType.Text = "Undefined" Then
                txt.Text = "0,0,0"
                frm.Enabled = True
                Me.Close()
                Exit Sub
            End If

            ' Same field order that frmTLP_Load parses when the form reopens.
            txt.Text = lstPointType.SelectedValue & "," & lstLogicNumber.SelectedValue & "," & lstParameter.SelectedValue
            frm.Enabled = True
            Me.Close()

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        End Try
    End Sub
End Class
