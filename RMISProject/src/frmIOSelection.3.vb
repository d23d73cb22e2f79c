' Fills the I/O selection form from arrays held by frmBSAPMain and starts editing of a boolean
' value. LoadIO writes numeric parameter values into text boxes, and LoadBoolean writes on/off
' captions onto buttons; both find the array slot from the digits after the first character of
' each control's name. btnUpdate_Click first calls frmBSAPMain.SelectData, then LoadIO and
' LoadBoolean, so the copies they take match that refresh. B1_Click stores the clicked button, a
' container label and its index in form-level fields that changeBoolVal then reads to set up the
' edit panel.
Imports CommonControls
Partial Public Class frmIOSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows para_val in every text box named "T" plus a number, taking the index from the
    ''' control's name instead of from a fixed map. Errors are rethrown to the caller.
    ''' </summary>
    Public Sub LoadIO()
        Try
            Dim cLoadVal As Control
            ' Copies the main form's array references into this form's fields, so the reads below
            ' see whatever values frmBSAPMain holds at this moment.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            ' Each loop below repeats one rule for a different container. Only the container's
            ' direct children are visited, so a text box nested inside another panel or group box
            ' is missed unless its own container has a loop.
            For Each cLoadVal In Panel13.Controls
                ' The "T" test is case-sensitive, so a box named "t5" is skipped. Controls of
                ' other types are passed over even when their name starts with "T".
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    ' The index is everything after the first character, so "T17" reads
                    ' para_val(17). A name such as "TxtNote" makes CInt throw, which stops the
                    ' whole load at that point.
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    ' Two boxes whose names carry the same number both show the same para_val
                    ' entry.
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel12.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel11.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel15.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel14.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel10.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel6.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel7.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel8.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel9.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            ' These containers use the same name-to-index rule as the panels above. The visiting
            ' order does not matter, because each box gets only its own slot.
            For Each cLoadVal In Panel25.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel26.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel21.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel20.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel19.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel18.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel17.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel16.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel22.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel23.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel27.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next

            For Each cLoadVal In Panel28.Controls
                If TypeOf cLoadVal Is Textbox And Mid(cLoadVal.Name, 1, 1) = "T" Then
                    Dim nLoadindex As Integer
                    nLoadindex = CInt(Mid(cLoadVal.Name, 2))
                    cLoadVal.Text = para_val(nLoadindex)
                End If
            Next


        Catch ex As Exception
            ' Rethrows without handling, so the caller (btnUpdate_Click) logs the error. Boxes
            ' filled before the failure keep their new text.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Sets the caption of each CommonControls.Button from bool_val. A value of 1 selects the
    ''' logical_on text for that index; any other value, including 0 or 2, selects logical_off.
    ''' </summary>
    Public Sub LoadBoolean()
        Try
            Dim cLoadBoolean As New Control
            Dim nLoadindex As Integer

            ' All six array references are taken from the main form. logical_on and logical_off
            ' must be set here before changeBoolVal can fill its list.
            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55
            bool_val = frmBSAPMain.bool_val
            logical_on = frmBSAPMain.logicalOn
            logical_off = frmBSAPMain.logicalOff
            ' Unlike LoadIO, no letter prefix is checked. Every CommonControls.Button directly
            ' inside these containers must have a number after its first character, or CInt
            ' throws.
            For Each cLoadBoolean In GroupBox1.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    ' For example, "B12" gives index 12. If bool_val(12) = 1, the caption becomes
                    ' Trim(logical_on(12)).
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        ' Trim removes padding around the stored labels, so the caption matches
                        ' the items that changeBoolVal later adds to cmbValue.
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            For Each cLoadBoolean In GroupBox3.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            For Each cLoadBoolean In GroupBox4.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            ' The same rule is repeated for the panels holding the other buttons. Buttons outside
            ' the twelve containers listed in this method keep their old captions.
            For Each cLoadBoolean In Panel2.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If

                End If
            Next

            For Each cLoadBoolean In Panel3.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If

                End If
            Next

            For Each cLoadBoolean In Panel4.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            For Each cLoadBoolean In Panel5.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            For Each cLoadBoolean In Panel32.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            For Each cLoadBoolean In Panel29.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            For Each cLoadBoolean In Panel31.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            For Each cLoadBoolean In Panel30.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next

            For Each cLoadBoolean In Panel24.Controls
                If TypeOf cLoadBoolean Is CommonControls.Button Then
                    nLoadindex = CInt(Mid(cLoadBoolean.Name, 2))
                    If bool_val(nLoadindex) = 1 Then
                        cLoadBoolean.Text = Trim(logical_on(nLoadindex))
                    Else
                        cLoadBoolean.Text = Trim(logical_off(nLoadindex))
                    End If
                End If
            Next
        Catch ex As Exception
            ' Rethrows so that btnUpdate_Click logs the error. Buttons already updated keep their
            ' new captions.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the whole form while showing progress. When not connected, nothing happens and no
    ''' message is shown.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try

            If connected Then

                ' The wait cursor and progress bar are turned off both here and in the Catch, so a
                ' failure does not leave the form looking busy.
                UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                ' Each step first checks whether adding 20 would reach Maximum, and if so resets
                ' to 0. With Maximum 100 the bar goes 20, 40, 60, 80. With Maximum 50 it goes 20,
                ' 40, then back to 20, then 40. This keeps Value below Maximum.
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' SelectData must run before LoadIO and LoadBoolean, because both copy their
                ' arrays from frmBSAPMain. Without it, the form would show values from the
                ' previous read.
                frmBSAPMain.SelectData()

                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadIO()

                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' Boolean captions are refreshed after the numeric boxes. Both loads rethrow, so
                ' an error in either one skips the rest of this sequence.
                LoadBoolean()

                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' The bar is jumped to full just before it is hidden, whatever step the loop
                ' reached.
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False

                UseWaitCursor = False


            End If
        Catch ex As Exception
            ' Records the exception with the form name, the handler name and the current time,
            ' then restores the bar and cursor. The user gets no message here.
            SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
            Prg1.Visible = False
            UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Starts editing the boolean behind button B1. The edit runs only for users who pass the
    ''' rights check, and only while connected.
    ''' </summary>
    Private Sub B1_Click(sender As Object, e As EventArgs) Handles B1.Click
        Try
            ' A user passes as an admin or with the "01" right on G_IOStatus. Because VB's And
            ' does not short-circuit, Check_Right is called even for admins.
            If (G_IsAdmin = False And Check_Right(G_IOStatus, "01") = False) Then
                Exit Sub
            Else
                Dim nStartIndex As Integer
                If connected Then
                    ' Uses the same name rule as LoadBoolean: "B1" gives index 1, so the edit
                    ' targets bool_val(1), logical_on(1) and logical_off(1).
                    nStartIndex = CInt(Mid(B1.Name, 2))
                    ' These form-level fields carry the selection to changeBoolVal. The string
                    ' "MVT" becomes the label text shown in the edit panel.
                    button = B1
                    button_container = "MVT"
                    button_num = nStartIndex
                    ' Only runs after button, button_container and button_num are all set, because
                    ' changeBoolVal reads all three.
                    changeBoolVal()
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B1_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the edit panel for the button stored in the form-level fields. While the panel is
    ''' showing, the main area is disabled so no other control can change the selection.
    ''' </summary>
    Private Sub changeBoolVal()
        Try
            ' Disabling Panel1 also disables all of its child controls. Panel1 stays disabled
            ' after this method returns.
            Panel1.Enabled = False
            Panel33.Visible = True
            lblParameter.Text = button_container
            ' The list is cleared first so that options left from an earlier button do not pile
            ' up. Index 0 is always the on text and index 1 the off text.
            cmbValue.Items.Clear()
            cmbValue.Items.Add(Trim(logical_on(button_num)))
            cmbValue.Items.Add(Trim(logical_off(button_num)))
            ' Shows the button's current caption as the selection. Since LoadBoolean set that
            ' caption from the same trimmed arrays, it normally matches one of the two items.
            cmbValue.Text = button.Text

        Catch ex As Exception
            ' Rethrows to the click handler, which logs the error. Panel1 may already be disabled
            ' when this happens.
            Throw
        End Try
    End Sub
End Class
