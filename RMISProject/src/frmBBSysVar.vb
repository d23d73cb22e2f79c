''' <summary>
''' Lists the rows of DTSpecial in a list view, lets the user edit one row's value, writes that
''' value to a device over RMISMain.objComm with BSAP messages, then reads it back. Double-clicking
''' a row copies its MSD, address, list index, data type and shown value into form fields, and
''' btnOk_Click builds the write from those fields. After sending the write, it sends a read by MSD
''' and puts the decoded reply into the row's Value column. Panel1 holds the list and Panel2 holds
''' the edit controls, and only one of them is enabled while editing. The key handler limits input
''' for non-String rows to digits, backspace and a single dot.
''' </summary>
Friend Class frmBBSysVar
    Dim paraDataType As String
    ''' <summary>
    ''' The double-click handler sets these and btnOk_Click reads them. SelAddr also serves as a row
    ''' index into DTSpecial.
    ''' </summary>
    Dim SelMSD, SelAddr, Selindex As Integer
    Dim ObjBSAP As New BSAP
    ''' <summary>
    ''' PrvValue is the value shown when the editor opened, and btnOk_Click skips the whole exchange
    ''' if the user left it unchanged.
    ''' </summary>
    Dim repEsc, PrvValue As String

    Private Sub frmBBSysVar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadParVal()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmBBSysVar_Load", Now)
        End Try
    End Sub

    Private Sub LoadParVal()
        Try
            If IsReference(DTSpecial) Then
                If DTSpecial.Rows.Count > 0 Then
                    Dim i As Integer
                    ' The loop starts at 1, so row 0 of DTSpecial is never listed. The item's own
                    ' text is left empty, so the subitems sit at indices 1 to 5 (Address, MSD,
                    ' DESC, Value, DataType), which are the indices the double-click handler
                    ' reads.
                    For i = 1 To DTSpecial.Rows.Count - 1
                        Dim itm As New CommonControls.ListViewItem
                        itm.Font = New Font("Verdana", 9, FontStyle.Regular)
                        itm.SubItems.Add(DTSpecial.Rows(i).Item("Address"))
                        itm.SubItems.Add(DTSpecial.Rows(i).Item("MSD"))
                        itm.SubItems.Add(DTSpecial.Rows(i).Item("DESC"))
                        itm.SubItems.Add(DTSpecial.Rows(i).Item("Value"))
                        itm.SubItems.Add(DTSpecial.Rows(i).Item("DataType"))
                        lsvSysVar.Items.Add(itm)
                    Next
                Else
                    MsgBox("No signal parameter are found", MsgBoxStyle.Critical)
                End If
            Else
                MsgBox("Signal List is not set", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            ' The exception is rethrown so the Load handler logs it.
            Throw
        End Try
    End Sub

    Private Sub txtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Try
            If paraDataType <> "String" Then
                Dim sLen As Integer
                sLen = txtValue.Text.Length
                Dim chars() As Char
                chars = txtValue.Text
                Dim i As Integer
                Dim j As Integer
                j = 0
                ' Counts the dots already in the box. For example, "12.5" gives j = 1, so a second
                ' dot is rejected.
                For i = 0 To sLen - 1
                    If chars(i) = "." Then
                        j = j + 1
                    End If
                Next
                ' Digits and backspace (code 8) pass, a dot passes only when none is present yet,
                ' and setting KeyChar to Nothing cancels any other key.
                If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8 Then
                Else
                    If e.KeyChar = "." Then
                        If j >= 1 Then
                            e.KeyChar = Nothing
                        End If
                    Else
                        e.KeyChar = Nothing
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "txtValue_KeyPress", Now)
        End Try
    End Sub

    Private Sub lsvSysVar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvSysVar.DoubleClick
        Try
            paraDataType = lsvSysVar.Items(lsvSysVar.SelectedIndices(0)).SubItems(5).Text
            ' A value of "???", or an empty value on a non-String row, means the signal was not
            ' found. String rows may have empty values.
            If lsvSysVar.Items(lsvSysVar.SelectedIndices(0)).SubItems(4).Text = "???" Or (lsvSysVar.Items(lsvSysVar.SelectedIndices(0)).SubItems(4).Text = "" And paraDataType <> "String") Then
                MsgBox("Signal is not found")
            Else
                Panel1.Enabled = False
                Panel2.Enabled = True
                Panel2.Visible = True
                txtValue.Focus()
                Selindex = lsvSysVar.SelectedIndices(0)
                SelMSD = lsvSysVar.Items(lsvSysVar.SelectedIndices(0)).SubItems(2).Text
                lblParameter.Text = lsvSysVar.Items(lsvSysVar.SelectedIndices(0)).SubItems(3).Text
                SelAddr = lsvSysVar.Items(lsvSysVar.SelectedIndices(0)).SubItems(1).Text
                ' For a data type other than Real, String or Boolean, the panel still opens, but
                ' neither control is loaded and PrvValue is not updated.
                If paraDataType = "Real" Or paraDataType = "String" Then
                    txtValue.Visible = True
                    cmbValue.Visible = False
                    txtValue.Text = lsvSysVar.Items(lsvSysVar.SelectedIndices(0)).SubItems(4).Text
                    PrvValue = txtValue.Text
                ElseIf paraDataType = "Boolean" Then
                    txtValue.Visible = False
                    cmbValue.Items.Clear()
                    ' The Address text is used as a row position in DTSpecial. Combo index 0 is
                    ' OnText and index 1 is OffText, which btnOk_Click maps to "1" and "0".
                    cmbValue.Items.Add(DTSpecial.Rows(SelAddr).Item("OnText"))
                    cmbValue.Items.Add(DTSpecial.Rows(SelAddr).Item("OffText"))
                    cmbValue.Visible = True
                    cmbValue.Text = lsvSysVar.Items(lsvSysVar.SelectedIndices(0)).SubItems(4).Text
                    PrvValue = cmbValue.Text
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "lsvSysVar_DoubleClick", Now)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel2.Visible = False
        Panel1.Enabled = True
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim retAddrVal As String
        Try
            ' The lines after End Try restore the panels and cursor in every case, whether the
            ' exchange finished, failed or was skipped by Exit Try.
            Panel2.Enabled = False
            UseWaitCursor = True
            Dim strrec As String = RMISMain.objComm.Input
            If paraDataType = "Real" Then
                If PrvValue = txtValue.Text Then
                    Exit Try
                Else
                    ' The last argument selects the value kind: 0 for Real, 1 for Boolean, 2 for
                    ' String.
                    retAddrVal = ObjBSAP.Write_value(slaveaddress, txtValue.Text, SelMSD, 0)
                End If
            ElseIf paraDataType = "Boolean" Then
                If PrvValue = cmbValue.Text Then
                    Exit Try
                Else
                    If cmbValue.SelectedIndex = 0 Then
                        txtValue.Text = "1"
                    ElseIf cmbValue.SelectedIndex = 1 Then
                        txtValue.Text = "0"
                    End If
                    retAddrVal = ObjBSAP.Write_value(slaveaddress, txtValue.Text, SelMSD, 1)
                End If
            ElseIf paraDataType = "String" Then
                If PrvValue = txtValue.Text Then
                    Exit Try
                Else
                    retAddrVal = ObjBSAP.Write_value(slaveaddress, txtValue.Text, SelMSD, 2)
                End If
            End If
            LogGen(retAddrVal, "Write Value" + txtValue.Text)
            strrec = ""
            ' Input is read and the result dropped before the request goes out, so the later read
            ' takes only what arrives after sending.
            strrec = RMISMain.objComm.Input
            RMISMain.objComm.Output = retAddrVal
            ' Busy-waits until wait_for_milli_seconds returns True, which gives the device
            ' wait_time to answer.
            Do While Timer.wait_for_milli_seconds(wait_time) = False
            Loop
            strrec = ""
            strrec = RMISMain.objComm.Input
            LogGen(strrec, "Write Response" + txtValue.Text)

            ' The value is read back by MSD so the list shows what the device holds, not what was
            ' typed.
            retAddrVal = ObjBSAP.get_by_address(slaveaddress, SelMSD)
            LogGen(retAddrVal, "Read data" + txtValue.Text)
            strrec = ""
            Do While Timer.wait_for_milli_seconds(500) = False
            Loop
            strrec = RMISMain.objComm.Input
            RMISMain.objComm.Output = retAddrVal
            Do While Timer.wait_for_milli_seconds(wait_time) = False
            Loop
            strrec = ""
            strrec = RMISMain.objComm.Input
            LogGen(strrec, "Reply data")
            ' Each doubled Chr(16) (the DLE character) is collapsed to one before decoding. For
            ' example, bytes 16,16,5 become 16,5.
            repEsc = Chr(16) & Chr(16)
            strrec = Replace(strrec, repEsc, Chr(16))
            ' MagnifyRes decodes the reply using SelAddr and DTSpecial. OutFloat_data then fills
            ' the Value column for every data type.
            ObjBSAP.MagnifyRes(strrec, SelAddr, DTSpecial)
            lsvSysVar.Items(Selindex).SubItems(4).Text = ObjBSAP.OutFloat_data

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        End Try
        Panel2.Enabled = True
        Panel2.Visible = False
        Panel1.Enabled = True
        UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Despite its name, this handles btnClose.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
