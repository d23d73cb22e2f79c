' Fills the tabs of a meter form with values held by frmBSAPMain, matching each control to an
' array slot by the digits that follow the first character of its name. LoadBoolean sets button
' captions from on/off text arrays. LoadGCPara and LoadAlarmPara fill textboxes from para_val, and
' LoadAlarmPara also fills labels from unit_str. TabControl1_SelectedIndexChanged drives the
' loading: the first time GC Properties or Alarms is selected, it asks frmBSAPMain to collect data
' and then loads it, and gc_bool or alarm_bool stops later visits from collecting again. It also
' records selectTab, which changeTab uses to choose the argument it passes to MakeChange.
Partial Public Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

    Public Sub LoadBoolean()
        Dim ctrl As Control
        Dim i As Integer
        Dim st_count As Integer
        Dim end_count As Integer

        Try
            ' The fields are read again from frmBSAPMain on every call, so the captions follow
            ' whatever values frmBSAPMain holds at that moment.
            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55
            bool_val = frmBSAPMain.bool_val
            logicalon = frmBSAPMain.logicalOn
            logicaloff = frmBSAPMain.logicalOff
            st_count = frmBSAPMain.start_count
            end_count = frmBSAPMain.end_count


            ' Captions change only when one of these five tabs is selected; on any other tab the
            ' method returns without touching the buttons.
            If TabControl1.SelectedTab.Text = "General" Or _
            TabControl1.SelectedTab.Text = "Inputs" Or _
            TabControl1.SelectedTab.Text = "Advanced" Or _
            TabControl1.SelectedTab.Text = "GC Properties" Or _
            TabControl1.SelectedTab.Text = "Alarms" Then


                ' Each group box gets the same treatment: only buttons are updated, so the
                ' textboxes and labels in the same containers are left to LoadAlarmPara.
                For Each ctrl In GroupBox2.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        ' Mid drops the first character of the name, and the rest is converted
                        ' implicitly to Integer. A button named "B12" therefore reads
                        ' bool_val(12), logicalon(12) and logicaloff(12). A remainder that is not
                        ' numeric throws, and the Catch below passes that exception up to the
                        ' caller.
                        i = Mid(ctrl.Name, 2)
                        ' Only the value 1 selects the on text; 0 or any other value selects the
                        ' off text. Trim removes padding that the stored strings may carry.
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If

                    End If
                Next

                For Each ctrl In GroupBox3.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If

                    End If
                Next

                For Each ctrl In GroupBox4.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If

                    End If
                Next


                For Each ctrl In GroupBox5.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If

                    End If
                Next

                For Each ctrl In GroupBox9.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If

                    End If
                Next

                For Each ctrl In G1.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next

                ' G2 and G5 are skipped when AgaType is "9", so their captions keep whatever text
                ' they already had.
                If BSAPCommon.AgaType <> "9" Then
                    For Each ctrl In G2.Controls
                        If TypeOf (ctrl) Is CommonControls.Button Then
                            i = Mid(ctrl.Name, 2)
                            If bool_val(i) = 1 Then
                                ctrl.Text = Trim(logicalon(i))
                            Else
                                ctrl.Text = Trim(logicaloff(i))
                            End If
                        End If
                    Next

                    For Each ctrl In G5.Controls
                        If TypeOf (ctrl) Is CommonControls.Button Then
                            i = Mid(ctrl.Name, 2)
                            If bool_val(i) = 1 Then
                                ctrl.Text = Trim(logicalon(i))
                            Else
                                ctrl.Text = Trim(logicaloff(i))
                            End If
                        End If
                    Next
                End If

                For Each ctrl In G3.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next

                For Each ctrl In G4.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next

                For Each ctrl In G6.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next

                For Each ctrl In G7.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next

                For Each ctrl In G8.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next

                For Each ctrl In G9.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next

                For Each ctrl In G10.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next

                For Each ctrl In G29.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next


                For Each ctrl In G30.Controls
                    If TypeOf (ctrl) Is CommonControls.Button Then
                        i = Mid(ctrl.Name, 2)
                        If bool_val(i) = 1 Then
                            ctrl.Text = Trim(logicalon(i))
                        Else
                            ctrl.Text = Trim(logicaloff(i))
                        End If
                    End If
                Next


            End If
        Catch ex As Exception
            ' The exception is rethrown unchanged; TabControl1_SelectedIndexChanged, which calls
            ' this method, logs it in its own handler.
            Throw
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnClose.Click
        ' The main form is enabled again before this form closes, so the user can work with it
        ' once this form is gone.
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            ' Wait cursor, progress bar and wait panel are shown first, and DoEvents lets them
            ' paint before the blocking collection calls below.
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            pnlWait.Visible = True

            Application.DoEvents()
            change_right()

            ' gc_bool lets the GC data be collected and loaded only on the first visit to this
            ' tab; later visits skip straight to the cleanup after the Try.
            If TabControl1.SelectedTab.Text = "GC Properties" And gc_bool = False Then
                ' The main form's tree is disabled during collection and is enabled again at the
                ' end of the method.
                frmBSAPMain.trvNode.Enabled = False
                Application.DoEvents()
                frmBSAPMain.refno = 1
                ' Each step adds 20 but wraps to 0 first if the sum would reach Maximum. With a
                ' Maximum of 100 and a Value of 80, 80+20 reaches 100, so Value becomes 0 and then
                ' 20. Value therefore never exceeds Maximum.
                If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' refno is set to 1 just above and is passed back in here, together with the code
                ' 13 that the trailing comment marks as GC.
                frmBSAPMain.CollectData(frmBSAPMain.refno, 13) 'GC

                If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' LoadGCPara runs only after CollectData has returned, so the textboxes are filled
                ' from para_val once the collection call has finished.
                LoadGCPara()

                If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' The flag is set only at the end of the branch. If any earlier call throws,
                ' control jumps to the Catch, the flag stays False, and the next visit to the tab
                ' tries again.
                gc_bool = True
            ElseIf TabControl1.SelectedTab.Text = "Alarms" And alarm_bool = False Then
                frmBSAPMain.trvNode.Enabled = False
                Application.DoEvents()
                frmBSAPMain.refno = 1
                ' Both frmBSAPMain flags are set before the two collection calls below run.
                frmBSAPMain.All_Data = False
                frmBSAPMain.all_aga = True

                If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmBSAPMain.CollectData(frmBSAPMain.refno, 7)
                If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' The order is fixed: CollectData, then CollectCoilList, then LoadAlarmPara for
                ' the textboxes and labels, then LoadBoolean for the button captions.
                frmBSAPMain.CollectCoilList(2, 7)
                If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadAlarmPara()

                If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' LoadBoolean does its work here because "Alarms" is one of the five tabs it
                ' accepts.
                LoadBoolean()

                alarm_bool = True
            End If
        Catch ex As Exception
            ' Errors are logged and not rethrown, so the cleanup after the Try always runs and the
            ' form is never left with the wait panel showing.
            SystemErrorLog(ex, Me.Name, "TabControl1_SelectedIndexChanged", Now)
        End Try
     
        ' The bar is filled to Maximum just before it is hidden, whatever step it had reached.
        Prg1.Value = Prg1.Maximum

        Prg1.Visible = False
        pnlWait.Visible = False
        Me.UseWaitCursor = False
        ' selectTab holds the text of the tab that was just selected, and changeTab later compares
        ' it with the tab selected at that time.
        selectTab = Me.TabControl1.SelectedTab.Text
        set_right()

        ' The tree is enabled here on every path, including tabs that never disabled it and
        ' branches that failed.
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub
    Public Sub changeTab()
        Try

            ' An empty selectTab means no tab change has finished yet, so MakeChange is not
            ' called.
            If selectTab = "" Then Exit Sub

            ' "AGA" is chosen only when moving from General, Inputs or Advanced to GC Properties
            ' or Alarms. For example, selectTab "Inputs" with "Alarms" now selected gives "AGA". A
            ' move from "General" to "Inputs" matches no branch, so nothing is called. A selectTab
            ' of "GC Properties" gives "GC" whichever tab is selected now.
            If (selectTab = "General" Or _
            selectTab = "Inputs" Or _
            selectTab = "Advanced") And (Me.TabControl1.SelectedTab.Text = "GC Properties" Or Me.TabControl1.SelectedTab.Text = "Alarms") Then
                MakeChange("AGA")
            ElseIf selectTab = "GC Properties" Then
                MakeChange("GC")
            ElseIf selectTab = "Alarms" Then
                MakeChange("Alarms")
            End If

            Exit Sub

        Catch ex As Exception
            ' The exception is rethrown to the caller unchanged.
            Throw
        End Try
    End Sub

    Public Sub LoadGCPara()
        Dim ctrl As Control
        Dim st_count As Integer

        Try
            
            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    ' st_count is used as an index: a textbox named "T5" receives para_val(5). A
                    ' name whose remainder is not numeric throws, and the exception is rethrown.
                    st_count = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(st_count)
                End If
            Next
 
            For Each ctrl In TableLayoutPanel2.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    st_count = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(st_count)
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub LoadAlarmPara()
        Dim ctrl As Control
        Dim st_count As Integer

        Try
           
            ' LoadAlarmPara walks the same group boxes as LoadBoolean but fills only their
            ' textboxes, so the two methods split the controls between them.
            For Each ctrl In GroupBox2.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    st_count = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(st_count)
                End If
            Next


 
            For Each ctrl In GroupBox3.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    st_count = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(st_count)
                End If
            Next

            For Each ctrl In GroupBox4.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    st_count = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(st_count)
                End If
            Next

            For Each ctrl In GroupBox5.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    st_count = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(st_count)
                End If
            Next

            For Each ctrl In GroupBox9.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    st_count = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(st_count)
                End If
            Next

            For Each ctrl In Panel2.Controls
                If TypeOf (ctrl) Is CommonControls.Label Then
                    ' Only labels whose names are three characters or shorter are filled, so a
                    ' name such as "L12" reads unit_str(12). Longer names are skipped, which keeps
                    ' their text and avoids a failed numeric conversion.
                    If Len(ctrl.Name) <= 3 Then
                        st_count = Mid(ctrl.Name, 2)
                        ctrl.Text = unit_str(st_count)
                    End If
                End If
            Next

            ' FindAlarm runs only after every textbox and unit label has been filled.
            FindAlarm()

            Exit Sub

        Catch ex As Exception
            ' The exception is rethrown unchanged; when this method is called from the tab
            ' handler, that handler logs it.
            Throw
        End Try
    End Sub
End Class
