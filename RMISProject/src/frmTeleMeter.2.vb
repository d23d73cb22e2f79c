' A form that shows one meter's values: it fills text boxes with parameter values, small labels
' with unit strings, and buttons with on/off wording, all taken from arrays held by frmBSAPMain.
' Each control is matched to its array slot by the number that follows the first character of its
' name. Load and FormClosing keep the main window caption and the shared ischild flag in step, so
' both change together when the form opens and closes. changeBoolVal opens an edit panel for one
' logical value, using button, button_num and button_container, which are set outside this form.
' Timer1 is a one-shot timer that raises the shared TimeOut flag.
Partial Public Class frmTeleMeter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Undoes what Load set: the caption goes back to its base text and ischild is cleared. Any
    ''' other state that Load sets should also be reset here.
    ''' </summary>
    Private Sub frmTeleMeter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False

    End Sub

    ''' <summary>
    ''' Runs its steps in a fixed order: shared flag and caption, panel state, rights, values, then
    ''' timer interval. Panel1 is enabled and the edit panel Panel8 is hidden, so the form opens in
    ''' view mode rather than in the state changeBoolVal leaves. If LoadMeter or LoadBoolean
    ''' rethrows, the exception is logged here and any later steps, including setting the timer
    ''' interval, are skipped.
    ''' </summary>
    Private Sub frmTeleMeter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ischild = True
            RMISMain.Text = "Remote Management Information System " + Me.Text
            Panel1.Enabled = True
            Panel8.Visible = False
            Me.UseWaitCursor = False
            ' Only ever disables btnApply, so the button keeps whatever enabled state it had when
            ' the form was built for users who have the right.
            Call set_right()
            Call LoadMeter()
            Call LoadBoolean()
            ' Only sets the interval, in milliseconds; the timer is not started here, and
            ' Timer1_Tick stops it after its first tick.
            Timer1.Interval = wait_time

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmBsapPID_Load", Now)
        End Try
    End Sub


    ''' <summary>
    ''' Reads three arrays from frmBSAPMain into form-level fields, then walks each listed
    ''' container. Each text box gets para_val(n) and each short-named label gets unit_str(n), where
    ''' n comes from the control name. For example, a text box named "T12" gives Mid$("T12", 2) =
    ''' "12", so it shows para_val(12). A name whose tail is not numeric makes CInt throw. An n past
    ''' the array bounds also throws. Either way the remaining containers stay unfilled.
    ''' </summary>
    Sub LoadMeter()
        Try
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            Dim ctl As Control
            Dim index As Integer
            '*********************************  Initial Parameter Form Value *****************************************************

            For Each ctl In GroupBox5.Controls
                ' The length test limits labels to names of at most three characters. "U7" maps to
                ' unit_str(7) and "U12" to unit_str(12), while descriptive names such as "Label15"
                ' are skipped instead of failing in CInt. With a one-letter prefix, this means
                ' unit labels can only use indexes up to 99.
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                ' Unlike labels, text boxes have no name-length test, so every text box placed in
                ' these containers must have a numeric name after its first character.
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next

            For Each ctl In GroupBox10.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In GroupBox18.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In GroupBox1.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In GroupBox2.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In GroupBox3.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In GroupBox4.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In GroupBox7.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In GroupBox9.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In Panel2.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In Panel3.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In Panel5.Controls
                If TypeOf ctl Is CommonControls.Label AndAlso Len(ctl.Name) <= 3 Then
                    index = CInt(Mid$(ctl.Name, 2))
                    ctl.Text = unit_str(index)
                End If
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next

            ' Only text boxes are filled inside the two table layouts; any labels in them keep
            ' their designer text.
            For Each ctl In TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next
            For Each ctl In TableLayoutPanel2.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the parameter textbox 
                    ctl.Text = para_val(index)
                End If
            Next

            '*********************************  End Initial Parameter Form Value *****************************************************

        Catch ex As Exception
            ' Rethrows unchanged, so the failure reaches the Try in frmTeleMeter_Load, which logs
            ' it.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Copies six values from frmBSAPMain into form-level fields. Only bool_val, logical_on and
    ''' logical_off are read below. It then gives every button in the listed group boxes the text
    ''' for its current logical state.
    ''' </summary>
    Sub LoadBoolean()
        Dim index As Integer
        Dim ctl As New Control
        Try
            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55
            bool_val = frmBSAPMain.bool_val
            logical_on = frmBSAPMain.logicalOn
            logical_off = frmBSAPMain.logicalOff

            For Each ctl In G1.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    ' The button name follows the same rule as the parameter text boxes: a button
                    ' "B3" reads bool_val(3), logical_on(3) and logical_off(3).
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    ' Only a value of exactly 1 shows the "on" wording. A 0, or any other number,
                    ' shows the "off" wording. For example, bool_val(3) = 1 gives
                    ' Trim(logical_on(3)), and bool_val(3) = 2 gives Trim(logical_off(3)).
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G2.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G3.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G4.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G5.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G6.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G7.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G8.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G9.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G10.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In G11.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            ' These four GroupBox containers follow the same button rule as G1 to G11, so their
            ' buttons need numeric name tails too.
            For Each ctl In GroupBox12.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In GroupBox8.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In GroupBox11.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each ctl In GroupBox13.Controls
                If TypeOf ctl Is CommonControls.Button Then
                    index = CInt(Mid$(ctl.Name, 2)) ' index of the button
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logical_on(index))
                    Else
                        ctl.Text = Trim(logical_off(index))
                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Because VB's And does not short-circuit, Check_Right is called even when G_IsAdmin is true.
    ''' Apply stays enabled for admins, or for users for whom Check_Right returns True with "01" on
    ''' G_MeterStatus.
    ''' </summary>
    Private Sub set_right()
        If Not G_IsAdmin And Check_Right(G_MeterStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Stopping inside the handler makes the timer one-shot: each Start gives a single tick after
    ''' wait_time milliseconds, and that tick sets the shared TimeOut flag to True.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Switches the form into edit mode: Panel1 is disabled so no other control can be picked, and
    ''' Panel8 is shown with the caption taken from button_container. The combo holds exactly two
    ''' entries, with the "on" wording first and the "off" wording second. Load reverses the panel
    ''' state when the form is opened again.
    ''' </summary>
    Private Sub changeBoolVal()
        Try
            Panel1.Enabled = False
            Panel8.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()
            ' The trimmed wording matches what LoadBoolean wrote on the buttons, so the current
            ' button text can select one of these two entries.
            cmbValue.Items.Add(Trim(logical_on(button_num)))
            cmbValue.Items.Add(Trim(logical_off(button_num)))
            ' Preselects the current state. This matches an item only if button_num is the index
            ' taken from that button's name. Otherwise the combo shows text that is not in its
            ' list.
            cmbValue.Text = button.Text
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Re-enables frmBSAPMain before closing. Close then raises FormClosing, which restores the
    ''' caption and clears ischild.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub
End Class
