' Sets up a meter form for one of three AGA types ("3", "7" or "9") and fills its textboxes and
' unit labels from values taken from frmBSAPMain. Load copies para_val, unit_str, the _55 variants
' and the boolean values into the form, rearranges and relabels group boxes and panels for the
' current AgaType, then calls set_right, LoadAgaPara, LoadBoolean and LoadAlarmPara in that order.
' LoadAgaPara matches each control to an array index through the control's name. FormClosing
' undoes the main-window title change and the ischild flag that Load sets.
Imports CommonLib.common
Imports System.Data.SqlClient
Imports RMISConstant.Constant

Partial Public Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

#Region "Variable"

#End Region

    ''' <summary>
    ''' Undoes the two changes Load makes to shared state: it drops the node suffix from the main
    ''' window title and clears ischild.
    ''' </summary>
    Private Sub frmBSAPMeter_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmBSAPMeter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set first so it holds even if a later step throws; only FormClosing clears it.
            ischild = True
            TabControl1.SelectTab(0)

            RMISMain.Text = "Remote Management Information System " + Node.Text

            ' These must be assigned before LoadAgaPara runs, because that method reads para_val
            ' and unit_str directly.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55

            bool_val = frmBSAPMain.bool_val
            logicalon = frmBSAPMain.logicalOn
            logicaloff = frmBSAPMain.logicalOff

            Panel1.Enabled = True
            Panel8.Visible = False
            UseWaitCursor = False

            Timer1.Interval = wait_time

            ' Only "3", "7" and "9" are handled, so any other AgaType keeps the designer layout
            ' and captions. Types "3" and "7" put G1 above G9 (y 183 and 239), while "9" swaps
            ' them.
            If AgaType = "3" Then
                G9.Location = New Point(12, 239)
                G1.Location = New Point(12, 183)
                Panel4.Visible = False
                Panel6.Visible = False
                G2.Visible = True
                G5.Visible = True

                GroupBox9.Text = "Diff Pressure Flow"
                Panel7.Visible = True

                lbl1.Text = "Pipe Diameter"
                lbl2.Text = "Orifice Diameter"
                lbl3.Text = "Low DP CutOff"
                lbl4.Text = "Isentropic Coefficient"
                GroupBox18.Visible = False

                G1.Text = "Tap Location"
                G2.Text = "Tap Type"

                G3.Text = "Orifice Material"
                G4.Text = "Pipe Material"
                G5.Text = "Stacked DP"
                G29.Visible = True
                G30.Visible = True
                T14.Visible = True
            ElseIf AgaType = "7" Then
                G9.Location = New Point(12, 239)
                G1.Location = New Point(12, 183)
                Panel4.Visible = False
                Panel6.Visible = False
                G2.Visible = True
                G5.Visible = True

                GroupBox9.Text = "UnCorr. Flow"
                Panel7.Visible = False

                lblDP.Text = "UnCorr. Flow Rate"
                lbl1.Text = "Frequency"
                lbl2.Text = "Index Head"
                lbl3.Text = "AGA7 Factor"
                lbl4.Text = "Pulse Count"
                GroupBox18.Visible = True

                G1.Text = "Set Keypad Freq."
                G2.Text = "Freq. Selected"

                G3.Text = "Calorific Value"
                G4.Text = "CV Gross/Net"
                G5.Text = "Error Curve"
                G29.Visible = False
                G30.Visible = False
                T14.Visible = False
            ElseIf AgaType = "9" Then
                G1.Location = New Point(12, 239)
                G9.Location = New Point(12, 183)
                Panel4.Visible = True
                Panel6.Visible = True
                G2.Visible = False
                G5.Visible = False

                GroupBox9.Text = "UnCorr. Flow"
                Panel7.Visible = False

                lblDP.Text = "UnCorr. Flow Rate"
                lbl1.Text = "USM Uncorr Keypad"
                lbl2.Text = "Index Head"
                lbl3.Text = "USM Factor"
                lbl4.Text = "USM UnCorr"
                GroupBox18.Visible = True

                G1.Text = "Set UnCorr. Keypad"
                G3.Text = "Calorific Value"
                G4.Text = "CV Gross/Net"
                G29.Visible = False
                G30.Visible = False
                T14.Visible = False
            End If

            pnlWait.Visible = False

            ' Runs before any values are loaded into the controls.
            set_right()

            ' LoadAgaPara rethrows its errors. A failure there jumps straight to the Catch below,
            ' which skips LoadBoolean, LoadAlarmPara and the flag settings that follow.
            LoadAgaPara()
            Application.DoEvents()

            LoadBoolean()
            LoadAlarmPara()
            Application.DoEvents()

            ' These flags are set only after every load has finished.
            alarm_bool = True
            gc_bool = False

            real_bool = True
            coil_bool = False

            ' Because tab 0 was selected at the start of Load, this records the caption of the
            ' first tab.
            selectTab = Me.TabControl1.SelectedTab.Text

            Application.DoEvents()
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "frmBSAPMeter_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Each textbox or short label takes its array index from its name, minus the first character.
    ''' For example, a textbox "T12" gives Mid = "12", so it shows para_val(12). The string is
    ''' converted to Integer implicitly, so a name whose remaining characters are not a number
    ''' throws. That exception is rethrown to Load.
    ''' </summary>
    Sub LoadAgaPara()
        Try
            Dim ctl As Control
            Dim int As Integer
            ' Only CommonControls.Textbox controls are filled, and every other control in the
            ' container is skipped.
            For Each ctl In GroupBox1.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    int = Mid(ctl.Name, 2)
                    ctl.Text = para_val(int)
                End If
            Next ctl

            For Each ctl In GroupBox10.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    int = Mid(ctl.Name, 2)
                    ctl.Text = para_val(int)
                End If

            Next ctl

            For Each ctl In Panel7.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    int = Mid(ctl.Name, 2)
                    ctl.Text = para_val(int)
                End If

            Next ctl

            For Each ctl In Panel2.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    int = Mid(ctl.Name, 2)
                    ctl.Text = para_val(int)
                End If

            Next ctl

            For Each ctl In Panel3.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    int = Mid(ctl.Name, 2)
                    ctl.Text = para_val(int)
                End If

            Next ctl

            For Each ctl In Panel5.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    int = Mid(ctl.Name, 2)
                    ctl.Text = para_val(int)
                End If

            Next ctl

            ' The stacked-DP textboxes in G5 are filled only for type "3", even though G5 is also
            ' visible for type "7".
            If AgaType = "3" Then
                For Each ctl In G5.Controls
                    If TypeOf (ctl) Is CommonControls.Textbox Then
                        int = Mid(ctl.Name, 2)
                        ctl.Text = para_val(int)
                    End If

                Next ctl
            End If


            For Each ctl In GroupBox7.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    int = Mid(ctl.Name, 2)
                    ctl.Text = para_val(int)
                End If

            Next ctl

            ' The length limit keeps only names of two or three characters, such as "L5" or "L15",
            ' so indexes run from 0 to 99. Longer names such as "lbl1" (four characters) or
            ' "lblDP" are skipped, which keeps the captions that Load assigned.
            For Each ctl In Panel2.Controls
                If (TypeOf (ctl) Is CommonControls.Label) Then
                    If Len(ctl.Name) <= 3 Then
                        int = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(int)
                    End If
                End If
            Next ctl

            For Each ctl In Panel3.Controls
                If (TypeOf (ctl) Is CommonControls.Label) Then
                    If Len(ctl.Name) <= 3 Then
                        int = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(int)
                    End If
                End If
            Next ctl

            For Each ctl In Panel5.Controls
                If (TypeOf (ctl) Is CommonControls.Label) Then
                    If Len(ctl.Name) <= 3 Then
                        int = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(int)
                    End If
                End If
            Next ctl

            For Each ctl In GroupBox1.Controls
                If (TypeOf (ctl) Is CommonControls.Label) Then
                    If Len(ctl.Name) <= 3 Then
                        int = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(int)
                    End If
                End If
            Next ctl

            For Each ctl In GroupBox10.Controls
                If (TypeOf (ctl) Is CommonControls.Label) Then
                    If Len(ctl.Name) <= 3 Then
                        int = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(int)
                    End If
                End If
            Next ctl

            For Each ctl In Panel7.Controls
                If (TypeOf (ctl) Is CommonControls.Label) Then
                    If Len(ctl.Name) <= 3 Then
                        int = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(int)
                    End If
                End If
            Next ctl


            ' GroupBox18 is filled only for the two types for which Load makes it visible. Its
            ' textboxes and labels follow the same name-to-index rule.
            If AgaType = "7" Or AgaType = "9" Then
                For Each ctl In GroupBox18.Controls
                    If TypeOf (ctl) Is CommonControls.Textbox Then
                        int = Mid(ctl.Name, 2)
                        ctl.Text = para_val(int)
                    End If
                Next ctl

                For Each ctl In GroupBox18.Controls
                    If (TypeOf (ctl) Is CommonControls.Label) Then
                        If Len(ctl.Name) <= 3 Then
                            int = Mid(ctl.Name, 2)
                            ctl.Text = unit_str(int)
                        End If
                    End If
                Next ctl
            End If

            ' The names T15_9 and L15_9 would not convert to an index, so these two controls are
            ' set directly from index 15.
            If AgaType = "9" Then
                T15_9.Text = para_val(15)
                L15_9.Text = unit_str(15)
            End If

        Catch ex As Exception
            ' Rethrowing keeps the original exception, so the Catch in Load logs it through
            ' SystemErrorLog.
            Throw
        End Try
    End Sub
End Class
