' Shows the parameter set held by frmusBSAPMain, lets the user edit it, and sends changed values
' back through the communication object. Each control is tied to an array slot by its name: the
' characters after the first are parsed as the index, so a textbox named t12 shows and edits
' para_val(12). loadPara and loadBoolean copy arrays from frmusBSAPMain and fill the controls from
' them. btnAuto_Click refreshes the main form's data with SelectData before calling both.
' btnApply_Click collects the edits, sends only the values that differ in batches, then reloads,
' while the exchanging flag keeps it and btnOk_Click from overlapping.
Partial Public Class frmUMeter
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Re-entry guard shared by btnApply_Click and btnOk_Click. It is set before an exchange starts
    ''' and cleared at the end, so a second click that arrives during Application.DoEvents returns
    ''' at once instead of starting a second exchange.
    ''' </summary>
    Private exchanging As Boolean = False



    ''' <summary>
    ''' Copies the parameter, address and unit arrays from frmusBSAPMain into this form's variables
    ''' and pushes them into the controls. A failure is rethrown to the calling handler, which logs
    ''' it; this covers a control name whose tail is not a number and an index past the end of an
    ''' array.
    ''' </summary>
    Private Sub loadPara()
        Try
            para_val = frmusBSAPMain.para_val
            msd_val = frmusBSAPMain.msd_val
            unit_str = frmusBSAPMain.unit_str


            For Each cc As Control In GroupBox1.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    ' Mid(name, 2) drops the first character, so a control named t25 maps to slot
                    ' 25. The name is the only link between a control and its parameter.
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    cc.Text = para_val(index)
                End If
            Next

            For Each cc As Control In GroupBox1.Controls
                If TypeOf cc Is CommonControls.Label Then
                    ' Only labels with names of at most four characters, such as l15, are filled
                    ' from unit_str. Longer names such as Label1 keep their designer text.
                    If Len(cc.Name) <= 4 Then
                        Dim index As Integer = CInt(Mid(cc.Name, 2))
                        cc.Text = unit_str(index)
                    End If
                End If
            Next
            ' GROUP BOX 10 VALUE
            For Each cc As Control In GroupBox10.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    cc.Text = para_val(index)
                End If
            Next
            For Each cc As Control In GroupBox10.Controls
                If TypeOf cc Is CommonControls.Label Then
                    If Len(cc.Name) <= 4 Then
                        Dim index As Integer = CInt(Mid(cc.Name, 2))
                        cc.Text = unit_str(index)
                    End If
                End If
            Next


            '--------BOOL VAR---------------------
            For Each cc As Control In GroupBox3.Controls
                ' These textboxes share the para_val index space with the numeric ones above, so
                ' their names must not reuse a slot number.
                If TypeOf cc Is CommonControls.Textbox Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    cc.Text = para_val(index)
                End If
            Next


            For Each cc As Control In Panel2.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    cc.Text = para_val(index)
                End If
            Next
            For Each cc As Control In Panel5.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    cc.Text = para_val(index)
                End If
            Next


            For Each cc As Control In TableLayoutPanel1.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    cc.Text = para_val(index)
                End If
            Next
            For Each cc As Control In TableLayoutPanel2.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    cc.Text = para_val(index)
                End If
            Next


            For Each cc As Control In G1.Controls
                If TypeOf cc Is CommonControls.ComboBox Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    ' The stored value is text, parsed with CInt and used directly as the list
                    ' position, so a stored 2 selects the third item.
                    c1.SelectedIndex = CInt(para_val(index))
                End If
            Next


            Dim unitRow() As DataRow
            ' Each unit label is found by matching rows in UnitDs.Tables(0) on the Abbrev category
            ' and on srno equal to the number held in a parameter slot. For example, slot 6
            ' holding 3 shows the Name of the Length row with srno 3. When no row matches, the
            ' label keeps its previous text.
            unitRow = UnitDs.Tables(0).Select("Abbrev = " & "'Length'" & " and srno=" & CInt(para_val(6)) & "")
            If unitRow.Length > 0 Then
                L6.Text = CStr(unitRow(0).Item("Name"))
            End If
            unitRow = UnitDs.Tables(0).Select("Abbrev = " & "'Pressure'" & " and srno=" & CInt(para_val(8)) & "")
            If unitRow.Length > 0 Then
                l8.Text = CStr(unitRow(0).Item("Name"))
            End If
            unitRow = UnitDs.Tables(0).Select("Abbrev = " & "'Length'" & " and srno=" & CInt(para_val(4)) & "")
            If unitRow.Length > 0 Then
                l4.Text = CStr(unitRow(0).Item("Name"))
            End If
            unitRow = UnitDs.Tables(0).Select("Abbrev = " & "'Temp'" & " and srno=" & CInt(para_val(13)) & "")
            If unitRow.Length > 0 Then
                l13.Text = CStr(unitRow(0).Item("Name"))
            End If
            unitRow = UnitDs.Tables(0).Select("Abbrev = " & "'Pressure'" & " and srno=" & CInt(para_val(15)) & "")
            If unitRow.Length > 0 Then
                l15.Text = CStr(unitRow(0).Item("Name"))
            End If
            unitRow = UnitDs.Tables(0).Select("Abbrev = " & "'Pressure'" & " and srno=" & CInt(para_val(37)) & "")
            If unitRow.Length > 0 Then
                l37.Text = CStr(unitRow(0).Item("Name"))
            End If
            unitRow = UnitDs.Tables(0).Select("Abbrev = " & "'Visc'" & " and srno=" & CInt(para_val(38)) & "")
            If unitRow.Length > 0 Then
                l38.Text = CStr(unitRow(0).Item("Name"))
            End If
        Catch ex As Exception
            ' Rethrown unchanged so that the caller's catch logs it under its own method name.
            Throw
        End Try
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            ' When connected is False the click does nothing and shows no message.
            If connected = True Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                ' Progress moves in steps of 20 and wraps to 0 when the next step would reach
                ' Maximum. With a Maximum of 100, a bar at 80 gives 80+20=100, which resets it to
                ' 0 and then moves it to 20, so Value never goes past Maximum.
                Prg1.Value += 20

                ' Refreshes the main form's arrays first, because loadPara and loadBoolean only
                ' copy what frmusBSAPMain already holds.
                frmusBSAPMain.SelectData()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value += 20
                loadPara()
                loadBoolean()

                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value += 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            ' Failures, including those rethrown by loadPara or loadBoolean, are logged, and the
            ' wait cursor and progress bar are cleared so the form stays usable.
            common.SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim no_of_data As Integer
        ' Indexed by parameter number, 0 to 200, taken from control names. A name or a total_para
        ' above 200 raises IndexOutOfRangeException, which the catch logs.
        Dim new_write_value(0 To 200) As String
        Dim value As String

        Dim k As Integer
        Dim i As Integer
        Dim loop_cnt As Integer
        Dim write_count As Integer
        Dim temp_end As Integer
        Dim a As String

        ' xx is never assigned before use, so it starts at 0 and always holds the next free slot
        ' in the packed write arrays.
        Dim access_code, xx As Integer
        Dim write_address(0 To 200) As String
        Dim write_value(0 To 200) As String
        Dim new_write_address(0 To 200) As String
        Dim reply As String

        If exchanging Then Exit Sub
        exchanging = True
        Try
            no_of_data = 0
            reply = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value += 20
            ' Gathers the current text of every editable control into new_write_value, using the
            ' same name-to-index rule as loadPara. Slots with no control stay Nothing.
            For Each cc As Control In TableLayoutPanel1.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    k = CInt(Mid(cc.Name, 2))
                    new_write_value(k) = cc.Text
                End If
            Next
            For Each cc As Control In TableLayoutPanel2.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    k = CInt(Mid(cc.Name, 2))
                    new_write_value(k) = cc.Text
                End If
            Next


            For Each cc As Control In GroupBox1.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    k = CInt(Mid(cc.Name, 2))
                    new_write_value(k) = cc.Text
                End If
            Next
            For Each cc As Control In GroupBox10.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    k = CInt(Mid(cc.Name, 2))
                    new_write_value(k) = cc.Text
                End If
            Next
            For Each cc As Control In Panel2.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    k = CInt(Mid(cc.Name, 2))
                    new_write_value(k) = cc.Text
                End If
            Next

            For Each cc As Control In Panel5.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    k = CInt(Mid(cc.Name, 2))
                    new_write_value(k) = cc.Text
                End If
            Next

            For Each cc As Control In GroupBox3.Controls
                If TypeOf cc Is CommonControls.Textbox Then
                    k = CInt(Mid(cc.Name, 2))
                    new_write_value(k) = cc.Text
                End If
            Next

            For Each cc As Control In G1.Controls
                If TypeOf cc Is CommonControls.ComboBox Then
                    k = CInt(Mid(cc.Name, 2))
                    ' The combo's position is stored back as text, which reverses the CInt
                    ' conversion in loadPara.
                    new_write_value(k) = CStr(c1.SelectedIndex)
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value += 20


            ' Slots 1 to total_para are compared below, where total_para is the span between the
            ' main form's start and end counts; slot 0 is never compared.
            total_para = frmusBSAPMain.end_count - frmusBSAPMain.start_count

            For i = 1 To total_para
                ' VB string equality treats Nothing and "" alike. Both unfilled slots and
                ' textboxes the user cleared therefore take the current value and are not written.
                If new_write_value(i) = Nothing Then new_write_value(i) = para_val(i)
            Next

            For i = 1 To total_para
                ' Changed values are packed from slot 0 upward. If parameters 3 and 9 differ,
                ' write_value(0) and write_value(1) hold their new texts, and new_write_address(0)
                ' and new_write_address(1) hold msd_val(3) and msd_val(9).
                If new_write_value(i) <> Trim(para_val(i)) Then
                    no_of_data = no_of_data + 1
                    write_address(xx) = CStr(i)
                    write_value(xx) = new_write_value(i)
                    new_write_address(xx) = msd_val(i)
                    xx = xx + 1
                End If
            Next

            ' Batch size: each request carries at most five changed values.
            access_code = 5

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value += 20
            ' Nothing is asked or sent when there are no changes or the link is down, and the
            ' edits stay in the boxes.
            If no_of_data <> 0 And connected = True Then
                If MsgBox("Do you want to apply change?", vbYesNo) = MsgBoxResult.Yes Then
                    ' The main tree is disabled for the whole exchange because the DoEvents calls
                    ' below let other UI events run. It is re-enabled after the Try block in every
                    ' case.
                    frmusBSAPMain.trvNode.Enabled = False
                    Application.DoEvents()
                    ' Each pass sends one batch. With 12 changes, i takes 0, 5 and 10, write_count
                    ' is 5, 5 and 2, and temp_end is 5, 10 and 15.
                    For i = 0 To no_of_data - 1 Step access_code
                        loop_cnt = i
                        temp_end = loop_cnt + access_code
                        write_count = access_code
                        If temp_end > no_of_data Then
                            write_count = no_of_data - loop_cnt
                        End If
                        ' An empty loop spins until Timer.wait_for_milli_seconds returns True for
                        ' wait_time, which spaces the requests apart. The UI is not pumped during
                        ' this wait.
                        Do
                        Loop Until Timer.wait_for_milli_seconds(wait_time)

                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value += 20
                        value = obj.Write_Mul_value(slaveaddress, write_value, new_write_address, 0, loop_cnt, temp_end, write_count)
                        LogGen(value, "Change meter Value Request")

                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value += 20
                        ' Whatever is already in the input buffer is read and discarded before
                        ' sending, so leftover data is not taken as the reply to this request.
                        a = CStr(objComm.Input)
                        objComm.Output = value
                        a = ""
                        TimeOut = False
                        Timer1.Start()
                        ' Polls until the first reply text arrives or TimeOut becomes True;
                        ' TimeOut is reset and Timer1 started just above. DoEvents keeps the
                        ' message loop running while the loop waits.
                        While Len(a) <= 0 And TimeOut = False
                            Application.DoEvents()
                            a = CStr(objComm.Input)
                        End While

                        ' A further 250 ms wait lets the rest of a reply that arrived in pieces
                        ' reach the buffer before it is appended and logged.
                        Do
                        Loop Until Timer.wait_for_milli_seconds(250)
                        a = a & objComm.Input
                        TimeOut = False
                        Timer1.Stop()

                        LogGen(a, "Reply")
                    Next

                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value += 20

                    ' Re-reads through the main form after writing, then reloads the boxes so they
                    ' show the values now held rather than the typed ones. The Changed message
                    ' appears only if still connected.
                    frmusBSAPMain.SelectData()
                    If connected = True Then
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value += 20
                        loadPara()
                        MsgBox("Changed")
                    End If
                Else

                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value += 20
                    ' Declining the prompt reloads the boxes from para_val, which discards the
                    ' user's edits.
                    loadPara()
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try

        ' This cleanup sits after the Try, so it also runs after a logged exception. It hides the
        ' progress bar, re-enables the tree and clears exchanging so the next click is accepted.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmusBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        exchanging = False

    End Sub

    ''' <summary>
    ''' Copies the boolean states and their on and off captions from frmusBSAPMain, then captions
    ''' each button from its slot. The _55 arrays are copied here but not read in this method.
    ''' </summary>
    Private Sub loadBoolean()
        Try
            para_val_55 = frmusBSAPMain.para_val_55
            msd_val_55 = frmusBSAPMain.msd_val_55
            unit_str_55 = frmusBSAPMain.unit_str_55

            bool_val = frmusBSAPMain.bool_val
            logicalon = frmusBSAPMain.logicalOn
            logicaloff = frmusBSAPMain.logicalOff

            For Each cc As Control In G6.Controls
                If TypeOf cc Is CommonControls.Button Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    ' CDbl lets both "1" and "1.0" count as on. Any other number shows the off
                    ' caption, and non-numeric text throws and is rethrown.
                    If CDbl(bool_val(index)) = 1 Then
                        cc.Text = Trim(logicalon(index))
                    Else
                        cc.Text = Trim(logicaloff(index))
                    End If
                End If
            Next

            For Each cc As Control In G3.Controls
                If TypeOf cc Is CommonControls.Button Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    If CDbl(bool_val(index)) = 1 Then
                        cc.Text = Trim(logicalon(index))
                    Else
                        cc.Text = Trim(logicaloff(index))
                    End If
                End If
            Next


            For Each cc As Control In G4.Controls
                If TypeOf cc Is CommonControls.Button Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    If CDbl(bool_val(index)) = 1 Then
                        cc.Text = Trim(logicalon(index))
                    Else
                        cc.Text = Trim(logicaloff(index))
                    End If
                End If
            Next
            For Each cc As Control In G1.Controls
                If TypeOf cc Is CommonControls.Button Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    If CDbl(bool_val(index)) = 1 Then
                        cc.Text = Trim(logicalon(index))
                    Else
                        cc.Text = Trim(logicaloff(index))
                    End If
                End If
            Next
            For Each cc As Control In GroupBox3.Controls
                If TypeOf cc Is CommonControls.Button Then
                    Dim index As Integer = CInt(Mid(cc.Name, 2))
                    If CDbl(bool_val(index)) = 1 Then
                        cc.Text = Trim(logicalon(index))
                    Else
                        cc.Text = Trim(logicaloff(index))
                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Uses the same exchanging guard as btnApply_Click. The Finally clears the guard even when
        ' pending_request throws and the error is logged.
        If exchanging Then Exit Sub
        exchanging = True
        Try
            pending_request()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        Finally
            exchanging = False
        End Try
    End Sub
End Class
