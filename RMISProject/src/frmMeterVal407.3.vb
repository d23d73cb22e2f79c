' Refreshes a meter-value screen on a timer and fills its labels and text boxes from the shared
' arrays para_val_7, para_val_42 and para_val_10. Each Timer1_Tick stops the timer, shows
' progress, calls frmmain.MeterValue407 and then LoadPara, so LoadPara always reads the arrays
' after that call. LoadPara picks the layout and unit captions from digits of para_val_7(3) and
' the scale in para_val_7(43). It then copies array entries into text boxes whose names end in the
' array index. The text boxes listed in textbox_valdation replace each typed character.
Option Strict Off
Option Explicit On
Partial Public Class frmMeterVal407
    Inherits System.Windows.Forms.Form

    Private Sub LoadPara()
        ' The seventh character of para_val_7(3) picks the layout: "1" shows the
        ' uncorrected-volume panels, and any other digit shows differential pressure. For example,
        ' "0000101" gives 1 here and 1 at the fifth character, which selects the metric captions.
        ' A string too short or not numeric at that position makes CDbl throw, and the Catch in
        ' Timer1_Tick handles it.
        If CDbl(Mid(para_val_7(3), 7, 1)) = 1 Then
            GroupBox4.Visible = False
            GroupBox5.Visible = True

            TableLayoutPanel4.Visible = True
            lblUn.Visible = True
            Me.lblDp.Text = "Uncorrected Volume"
            ' The fifth character of para_val_7(3) chooses metric captions when it is 1 and
            ' imperial captions otherwise.
            If CDbl(Mid(para_val_7(3), 5, 1)) = 1 Then
                Me.lblPress.Text = "kM3/Day"
                Me.Label20.Text = "kPa"
                Me.Label18.Text = "Deg C"
                Me.Label44.Text = "Millimeters"
                Me.Label45.Text = "Millimeters"

                ' para_val_7(43) picks the scale 0, 1 or 2, and the same value drives all four
                ' caption groups below. Any other value leaves those labels with their previous
                ' text.
                If para_val_7(43) = 0 Then
                    Me.lblMcfMlb.Text = "kM3"
                ElseIf para_val_7(43) = 1 Then
                    Me.lblMcfMlb.Text = "100M3"
                ElseIf para_val_7(43) = 2 Then
                    Me.lblMcfMlb.Text = "10kM3"
                End If

                If para_val_7(43) = 0 Then
                    Me.Label21.Text = "GJ"
                ElseIf para_val_7(43) = 1 Then
                    Me.Label21.Text = "MJ"
                ElseIf para_val_7(43) = 2 Then
                    Me.Label21.Text = "TJ"
                End If
                If para_val_7(43) = 0 Then
                    Me.lblFlowD.Text = "kM3/Day"
                ElseIf para_val_7(43) = 1 Then
                    Me.lblFlowD.Text = "100M3/Day"
                ElseIf para_val_7(43) = 2 Then
                    Me.lblFlowD.Text = "10kM3/Day"
                End If
                If para_val_7(43) = 0 Then
                    Me.Label11.Text = "GJ/Day"
                ElseIf para_val_7(43) = 1 Then
                    Me.Label11.Text = "MJ/Day"
                ElseIf para_val_7(43) = 2 Then
                    Me.Label11.Text = "TJ/Day"
                End If
            Else
                ' The imperial captions mirror the metric block, with the same 0/1/2 scale
                ' mapping.
                Me.lblPress.Text = "MCF/Day"
                Me.Label20.Text = "PSI"
                Me.Label18.Text = "Deg F"
                Me.Label44.Text = "Inches"
                Me.Label45.Text = "Inches"

                If para_val_7(43) = 0 Then
                    Me.lblMcfMlb.Text = "MCF"
                ElseIf para_val_7(43) = 1 Then
                    Me.lblMcfMlb.Text = "CCF"
                ElseIf para_val_7(43) = 2 Then
                    Me.lblMcfMlb.Text = "10MCF"
                End If

                If para_val_7(43) = 0 Then
                    Me.Label21.Text = "MMBTU"
                ElseIf para_val_7(43) = 1 Then
                    Me.Label21.Text = "MBTU"
                ElseIf para_val_7(43) = 2 Then
                    Me.Label21.Text = "MMMBTU"
                End If
                If para_val_7(43) = 0 Then
                    Me.lblFlowD.Text = "MCF/Day"
                ElseIf para_val_7(43) = 1 Then
                    Me.lblFlowD.Text = "CCF/Day"
                ElseIf para_val_7(43) = 2 Then
                    Me.lblFlowD.Text = "10MCF/Day"
                End If
                If para_val_7(43) = 0 Then
                    Me.Label11.Text = "MMBTU/Day"
                ElseIf para_val_7(43) = 1 Then
                    Me.Label11.Text = "MBTU/Day"
                ElseIf para_val_7(43) = 2 Then
                    Me.Label11.Text = "MMMBTU/Day"
                End If
            End If
        Else
            ' This is the differential-pressure layout, which hides GroupBox5, TableLayoutPanel4
            ' and lblUn, the reverse of the branch above.
            GroupBox4.Visible = True
            GroupBox5.Visible = False

            TableLayoutPanel4.Visible = False
            lblUn.Visible = False
            Me.lblDp.Text = "Differential Pressure"
            If CDbl(Mid(para_val_7(3), 5, 1)) = 1 Then
                ' In this layout lblPress shows a pressure unit, whereas the uncorrected-volume
                ' layout uses it for a flow rate.
                Me.lblPress.Text = "kPa"
                Me.Label20.Text = "kPa"
                Me.Label18.Text = "Deg C"

                Me.Label44.Text = "Millimeters"
                Me.Label45.Text = "Millimeters"
                If para_val_7(43) = 0 Then
                    Me.lblMcfMlb.Text = "kM3"
                ElseIf para_val_7(43) = 1 Then
                    Me.lblMcfMlb.Text = "100M3"
                ElseIf para_val_7(43) = 2 Then
                    Me.lblMcfMlb.Text = "10kM3"
                End If
                If para_val_7(43) = 0 Then
                    Me.Label21.Text = "GJ"
                ElseIf para_val_7(43) = 1 Then
                    Me.Label21.Text = "MJ"
                ElseIf para_val_7(43) = 2 Then
                    Me.Label21.Text = "TJ"
                End If

                If para_val_7(43) = 0 Then
                    Me.lblFlowD.Text = "kM3/Day"
                ElseIf para_val_7(43) = 1 Then
                    Me.lblFlowD.Text = "100M3/Day"
                ElseIf para_val_7(43) = 2 Then
                    Me.lblFlowD.Text = "10kM3/Day"
                End If
                If para_val_7(43) = 0 Then
                    Me.Label11.Text = "GJ/Day"
                ElseIf para_val_7(43) = 1 Then
                    Me.Label11.Text = "MJ/Day"
                ElseIf para_val_7(43) = 2 Then
                    Me.Label11.Text = "TJ/Day"
                End If
            Else
                ' The imperial differential-pressure caption is InH2O, while static pressure stays
                ' PSI.
                Me.lblPress.Text = "InH2O"
                Me.Label20.Text = "PSI"
                Me.Label18.Text = "Deg F"

                Me.Label44.Text = "Inches"
                Me.Label45.Text = "Inches"

                If para_val_7(43) = 0 Then
                    Me.lblMcfMlb.Text = "MCF"
                ElseIf para_val_7(43) = 1 Then
                    Me.lblMcfMlb.Text = "CCF"
                ElseIf para_val_7(43) = 2 Then
                    Me.lblMcfMlb.Text = "10MCF"
                End If

                If para_val_7(43) = 0 Then
                    Me.Label21.Text = "MMBTU"
                ElseIf para_val_7(43) = 1 Then
                    Me.Label21.Text = "MBTU"
                ElseIf para_val_7(43) = 2 Then
                    Me.Label21.Text = "MMMBTU"
                End If

                If para_val_7(43) = 0 Then
                    Me.lblFlowD.Text = "MCF/Day"
                ElseIf para_val_7(43) = 1 Then
                    Me.lblFlowD.Text = "CCF/Day"
                ElseIf para_val_7(43) = 2 Then
                    Me.lblFlowD.Text = "10MCF/Day"
                End If
                If para_val_7(43) = 0 Then
                    Me.Label11.Text = "MMBTU/Day"
                ElseIf para_val_7(43) = 1 Then
                    Me.Label11.Text = "MBTU/Day"
                ElseIf para_val_7(43) = 2 Then
                    Me.Label11.Text = "MMMBTU/Day"
                End If
            End If
        End If

        ' Each container uses a fixed name prefix, and the digits after it are the array index. In
        ' GroupBox1 the prefix has two characters, so a box named TT13 gets para_val_7(13).
        ' Controls that are not CommonControls.Textbox are skipped. A suffix that is not numeric
        ' makes CInt throw, which ends the whole load.
        Dim con1 As Control
        Dim k As Integer
        For Each con1 In Me.GroupBox1.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                k = CInt(Mid(con1.Name, 3))
                con1.Text = para_val_7(k)
            End If
        Next

        ' These panels use a three-character prefix, so a box named TTT4 gets para_val_42(4).
        For Each con1 In Me.TableLayoutPanel9.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                k = CInt(Mid(con1.Name, 4))
                con1.Text = para_val_42(k)
            End If
        Next

        For Each con1 In Me.TableLayoutPanel2.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                k = CInt(Mid(con1.Name, 4))
                con1.Text = para_val_42(k)
            End If
        Next

        For Each con1 In Me.TableLayoutPanel3.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                k = CInt(Mid(con1.Name, 4))
                con1.Text = para_val_42(k)
            End If
        Next

        For Each con1 In Me.TableLayoutPanel4.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                k = CInt(Mid(con1.Name, 4))
                con1.Text = para_val_42(k)
            End If
        Next

        ' GroupBox2 uses a one-character prefix, so a box named T17 gets para_val_10(17).
        For Each con1 In Me.GroupBox2.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                k = CInt(Mid(con1.Name, 2))
                con1.Text = para_val_10(k)
            End If
        Next

        For Each con1 In Me.TableLayoutPanel7.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                k = CInt(Mid(con1.Name, 4))
                con1.Text = para_val_42(k)
            End If
        Next

        ' This panel mixes two naming styles, told apart by length. Names shorter than 4
        ' characters, such as T9, map to para_val_10(9). Longer names, such as TTT27, drop three
        ' characters and map to para_val_42(27).
        For Each con1 In Me.TableLayoutPanel6.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                If Len(con1.Name) < 4 Then
                    k = CInt(Mid(con1.Name, 2))
                    con1.Text = para_val_10(k)
                Else
                    k = CInt(Mid(con1.Name, 4))
                    con1.Text = para_val_42(k)
                End If
            End If
        Next
        ' This uses the same length rule as TableLayoutPanel6.
        For Each con1 In Me.TableLayoutPanel5.Controls
            If TypeOf (con1) Is CommonControls.Textbox Then
                If Len(con1.Name) < 4 Then
                    k = CInt(Mid(con1.Name, 2))
                    con1.Text = para_val_10(k)
                Else
                    k = CInt(Mid(con1.Name, 4))
                    con1.Text = para_val_42(k)
                End If
            End If
        Next
        ' These names do not fit the prefix-plus-number pattern, so they are assigned by name.
        ' T15_1 and T10_1 repeat para_val_10 entries 15 and 10.
        Me.T15_1.Text = para_val_10(15)
        Me.T10_1.Text = para_val_10(10)
        Me.TT21.Text = para_val_7(21)
    End Sub


    Private Sub TableLayoutPanel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel4.Paint

    End Sub

    ''' <summary>
    ''' The timer is stopped first, so no further Tick fires while the refresh and its DoEvents
    ''' calls run. It is restarted only at the end.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Me.Timer1.Stop()
            Me.UseWaitCursor = True
            ' The tree is disabled during the refresh and re-enabled on both the success and error
            ' paths.
            frmmain.trvNode.Enabled = False
            Me.prg1.Visible = True

            ' Each step adds 20 but wraps to 0 first if the result would reach Maximum. With a
            ' Maximum of 100 the bar goes 20, 40, 60, 80, then 0 and 20 at the last step, and
            ' finally jumps to 100.
            Me.prg1.Value = 20
            If (Me.prg1.Value + 20) >= Me.prg1.Maximum Then
                Me.prg1.Value = 0
            End If
            Me.prg1.Value = Me.prg1.Value + 20
            ' DoEvents lets the bar and cursor repaint before the blocking call below.
            Application.DoEvents()
            ' This call must come before LoadPara, which reads the shared para_val arrays
            ' afterwards.
            frmmain.MeterValue407()

            If (Me.prg1.Value + 20) >= Me.prg1.Maximum Then
                Me.prg1.Value = 0
            End If
            Me.prg1.Value = Me.prg1.Value + 20
            Me.UseWaitCursor = False
            Application.DoEvents()

            If (Me.prg1.Value + 20) >= Me.prg1.Maximum Then
                Me.prg1.Value = 0
            End If
            Me.prg1.Value = Me.prg1.Value + 20
            LoadPara()

            If (Me.prg1.Value + 20) >= Me.prg1.Maximum Then
                Me.prg1.Value = 0
            End If
            Me.prg1.Value = Me.prg1.Value + 20

            frmmain.trvNode.Enabled = True
            ' Setting Maximum directly skips the wrap logic, and the bar is then hidden until the
            ' next tick.
            Me.prg1.Value = Me.prg1.Maximum
            Me.prg1.Visible = False
            Application.DoEvents()
            ' Polling restarts only while the form is visible, also after an exception. Hiding
            ' the form ends it.
            If Me.Visible = True Then
                Me.Timer1.Start()
            End If
        Catch ex As Exception
            ' The error is logged with the form and method names. The UI state set at the start is
            ' then undone, because the success path that restores it was skipped.
            SystemErrorLog(ex, Me.Name, "Timer1_Tick", Now)
            frmmain.trvNode.Enabled = True
            Me.UseWaitCursor = False
            Me.prg1.Visible = False
            If Me.Visible = True Then
                Me.Timer1.Start()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' This single handler covers every value box listed, so a new display box needs its KeyPress
    ''' added here.
    ''' </summary>
    Private Sub textbox_valdation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TTT4.KeyPress, TTT3.KeyPress, TTT2.KeyPress, TTT1.KeyPress, TTT5.KeyPress, TTT19.KeyPress, TTT18.KeyPress, TTT17.KeyPress, TTT20.KeyPress, TTT14.KeyPress, TTT13.KeyPress, TTT12.KeyPress, TTT11.KeyPress, TTT15.KeyPress, TTT9.KeyPress, TTT8.KeyPress, TTT7.KeyPress, TTT6.KeyPress, TTT10.KeyPress, TTT16.KeyPress, TTT22.KeyPress, TTT23.KeyPress, T17.KeyPress, T19.KeyPress, T18.KeyPress, T15.KeyPress, T3.KeyPress, TT13.KeyPress, TT21.KeyPress, TTT21.KeyPress, T4.KeyPress, TTT24.KeyPress, T12.KeyPress, TT0.KeyPress, TT51.KeyPress, TT52.KeyPress, TT53.KeyPress, T15_1.KeyPress, T10_1.KeyPress, T10.KeyPress, T9.KeyPress, TTT27.KeyPress
        Try
            ' Nothing converts to the Char value Chr(0), which replaces every character typed into
            ' these boxes.
            e.KeyChar = Nothing
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub
End Class
