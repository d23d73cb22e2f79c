' Shows and edits one meter's settings, taken from three shared string arrays that other code
' fills. Load checks user rights, hides tabs and buttons the user may not use, and then calls
' LoadPara. LoadPara copies values into text boxes by index and turns single characters of flag
' strings into radio-button choices. Update asks the main form to read the settings again
' (openMenu407) and then repeats LoadPara. Because LoadPara sets isUsUnit while it checks radio
' buttons, the order of its steps decides which unit labels appear.
Imports CommonLib
Imports Common
Imports System.IO.Ports
Imports System.Windows.Forms
Partial Public Class frmMeter407
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound 101 gives 102 slots, 0 to 101. Shared, so these arrays belong to the class and keep
    ''' their values across every instance of the form.
    ''' </summary>
    Public Shared meter_para(101) As String
    Public Shared para_val(100) As String
    Public Shared sys_val(100) As String
   
    Private Sub R311_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R311.CheckedChanged
        If R311.Checked = True Then
            GroupBox4.Visible = False
            GroupBox9.Visible = False
            GroupBox10.Visible = False
            GroupBox23.Visible = False
            GroupBox24.Visible = False
            lblDP.Text = "Uncorrected Volume"
            lblViscosity.Visible = False
            lblHeat.Visible = False
            T17.Visible = False
            T18.Visible = False
            lblCp.Visible = False
            Panel3.Visible = False
            Panel4.Visible = True
            ' LoadPara checks R311 before it sets isUsUnit, so during a load this branch reads the
            ' unit setting left from earlier. If para_val(43) is not 0, 1 or 2 after numeric
            ' conversion, lblUnit keeps its old text.
            If isUsUnit = True Then
                If para_val(43) = 0 Then
                    lblUnit.Text = "MCF/Day"
                ElseIf para_val(43) = 1 Then
                    lblUnit.Text = "CCF/Day"
                ElseIf para_val(43) = 2 Then
                    lblUnit.Text = "10MCF/Day"
                End If
            Else
                If para_val(43) = 0 Then
                    lblUnit.Text = "kM3/Day"
                ElseIf para_val(43) = 1 Then
                    lblUnit.Text = "100m3/Day"
                ElseIf para_val(43) = 2 Then
                    lblUnit.Text = "10km3/Day"
                End If
            End If
        Else
            ' Unchecked undoes every visibility change made above, so the two branches must be
            ' kept in step.
            GroupBox4.Visible = True
            GroupBox9.Visible = True
            GroupBox10.Visible = True
            GroupBox23.Visible = True
            GroupBox24.Visible = True
            lblDP.Text = "Differential Pressure"
            lblViscosity.Visible = True
            lblHeat.Visible = True
            T17.Visible = True
            T18.Visible = True
            lblCp.Visible = True
            Panel3.Visible = True
            Panel4.Visible = False
            If isUsUnit = True Then
                lblUnit.Text = "InH2O"
            Else
                lblUnit.Text = "kPa"
            End If
          
        End If

    End Sub

   
    Private Sub frmMeter407_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        RMISMain.Text = "Remote Management Information System"
        ' Clears the flag that Load sets to True.
        ischild = False


    End Sub

   
    Private Sub frmMeter407_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Selects the first tab before set_right, which may remove the tab at index 2.
            TabControlEX1.SelectTab(0)

            RMISMain.Text = "Remote Management Information System " & Node.Text
            ischild = True
            set_right()
            LoadPara()
        Catch ex As Exception
            ' The error is logged and not rethrown, so the form still opens, perhaps only partly
            ' filled.
            SystemErrorLog(ex, Me.Name, "frmMeterValue103_Load", Now)
        End Try
    End Sub

    Private Sub set_right()
        ' And does not short-circuit, so all three Check_Right calls always run. The tab at index
        ' 2 is removed only when a non-admin has none of the three GC rights.
        If G_IsAdmin = False And Check_Right(G_GCStatus, "11") = False And Check_Right(G_GCStatus, "01") = False And _
      Check_Right(G_GCStatus, "10") = False Then
            Me.TabControlEX1.TabPages.RemoveAt(2)
        End If
        ' Apply is disabled for a non-admin without meter right "01"; Update stays usable.
        If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then
            btnApply.Enabled = False
        End If


    End Sub


    Public Sub LoadPara()

        Try

            Dim ctl As System.Windows.Forms.Control
            Dim idx As Integer
            ' Each CommonControls.Textbox in these containers must be named as one leading
            ' character followed by an index from 0 to 100. For example, "T13" gives Mid("T13", 2)
            ' = "13", which reads para_val(13). Any other name makes the conversion or the array
            ' access throw, and the whole load stops.
            For Each ctl In GroupBox4.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If

            Next

            For Each ctl In GroupBox11.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If

            Next
            For Each ctl In GroupBox9.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If

            Next
            For Each ctl In TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If

            Next
            For Each ctl In TableLayoutPanel2.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If

            Next
            For Each ctl In GroupBox18.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In GroupBox20.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In TabPage4.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If
            Next


            For Each ctl In GroupBox24.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In GroupBox13.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CType(Mid(ctl.Name, 2), Integer)
                    ctl.Text = para_val(idx)
                End If
            Next
            ' These explicit assignments come after the loops, so they overwrite any value a loop
            ' put in the same box.
            T10_15.Text = sys_val(10)
            T2_15.Text = sys_val(2)

            Dim tmp As String

            T13.Text = para_val(13)
            ' The box shows the stored value divided by 20. For example, "100" shows as 5.
            T8.Text = para_val(8) / 20

            tmp = para_val(14)
            ' Mid is 1-based, and each character is compared to a number after implicit
            ' conversion. The first set flag wins: "01000001" shows "No Flow" even though position
            ' 8 is also 1.
            If Mid(tmp, 1, 1) = 1 Then
                T14.Text = "Manual Mode"

            ElseIf Mid(tmp, 2, 1) = 1 Then
                T14.Text = "No Flow"

            ElseIf Mid(tmp, 6, 1) = 1 Then
                T14.Text = "Low Alarm"

            ElseIf Mid(tmp, 8, 1) = 1 Then
                T14.Text = "High Alarm"
            Else
                T14.Text = ""

            End If
            tmp = para_val(3)
            ' Checking R310 or R311 raises R311_CheckedChanged only if the state really changes.
            If Mid(tmp, 7, 1) = 0 Then
                R310.Checked = True
            Else
                R311.Checked = True
            End If


            If Mid(tmp, 5, 1) = 0 Then
                R330.Checked = True
                isUsUnit = True
            Else
                R331.Checked = True
                isUsUnit = False
            End If
            If Mid(tmp, 6, 1) = 1 Then
                R321.Checked = True
            End If
            If Mid(tmp, 4, 1) = 0 Then
                R340.Checked = True
            Else
                R341.Checked = True
            End If

            ' Positions 2 and 3 act as a two-bit choice: "00" checks R3_6, "01" R3_6_2, "10"
            ' R3_6_1 and "11" R3_6_3.
            If Mid(tmp, 2, 1) = 0 And Mid(tmp, 3, 1) = 0 Then
                R3_6.Checked = True
            ElseIf Mid(tmp, 2, 1) = 0 And Mid(tmp, 3, 1) = 1 Then
                R3_6_2.Checked = True
            ElseIf Mid(tmp, 2, 1) = 1 And Mid(tmp, 3, 1) = 0 Then
                R3_6_1.Checked = True
            ElseIf Mid(tmp, 2, 1) = 1 And Mid(tmp, 3, 1) = 1 Then
                R3_6_3.Checked = True
            End If

            tmp = para_val(44)
            ' Compared as a number, so "1" and "1.0" both choose R44_1, which in turn enables
            ' GroupBox9.
            If CType(tmp, Double) = 1 Then
                R44_1.Checked = True
            Else
                R44_0.Checked = True
            End If
            tmp = para_val(4)
            If Mid(tmp, 1, 1) = 0 Then
                R470.Checked = True
            Else
                R471.Checked = True
            End If
            If Mid(tmp, 4, 1) = 0 Then
                R440.Checked = True
            Else
                R441.Checked = True
            End If
            ' This mapping is reversed: 0 checks R461 and any other value checks R460.
            If Mid(tmp, 2, 1) = 0 Then
                R461.Checked = True
            Else
                R460.Checked = True
            End If
            If Mid(tmp, 7, 1) = 0 Then
                R410.Checked = True
            Else
                R411.Checked = True
            End If
            If Mid(tmp, 5, 1) = 0 Then
                R4_3_0.Checked = True
            Else
                R4_3_1.Checked = True

            End If
            If Mid(tmp, 6, 1) = 0 Then
                R4_2_0.Checked = True
            Else
                R4_2_1.Checked = True
            End If
            tmp = para_val(12)
            ' A value other than 0, 1 or 2 leaves every R12 button as it was.
            If CType(tmp, Double) = 0 Then
                R12_0.Checked = True
            ElseIf CType(tmp, Double) = 1 Then
                R12_1.Checked = True
            ElseIf CType(tmp, Double) = 2 Then
                R12_2.Checked = True
            End If
            tmp = meter_para(2)


            ' Position 5 counts only when position 4 is 0. Otherwise R241 is chosen whatever
            ' position 5 holds.
            If Mid(tmp, 4, 1) = 0 Then
                If Mid(tmp, 5, 1) = 0 Then
                    R230.Checked = True
                Else
                    R231.Checked = True
                End If
            Else
                R241.Checked = True
            End If

            ' Position 7 is read only when position 8 is not 0.
            If Mid(tmp, 8, 1) = 0 Then
                R2_0_0.Checked = True
            ElseIf Mid(tmp, 7, 1) = 0 Then
                R2_1_0.Checked = True
            Else
                R2_1_1.Checked = True
            End If
            If Mid(tmp, 6, 1) = 0 Then
                R2_2_0.Checked = True
            Else
                R2_2_1.Checked = True
            End If


            T_1.Text = meter_para(1)
            tmp = meter_para(5)
            If CType(tmp, Double) = 0 Then
                R5_0.Checked = True
            ElseIf CType(tmp, Double) = 1 Then
                R5_1.Checked = True
            ElseIf CType(tmp, Double) = 2 Then
                R5_2.Checked = True
            End If


            T4.Text = meter_para(4)
            ' Copies a box that was filled earlier, so it must come after the loops. unit() runs
            ' last, after every radio button and isUsUnit have been set.
            T21_1.Text = T21.Text
            unit()
        Catch ex As Exception
            ' Throw rethrows with the original stack trace. Its callers, Load and btnUpdate_Click,
            ' log the error.
            Throw

        End Try

    End Sub

  
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Try
            ' When not connected, only the cleanup after the Try runs.
            If connected Then
                Me.UseWaitCursor = True
                frmmain.trvNode.Enabled = False
                ' Lets the wait cursor and the disabled tree repaint before the long read starts.
                Application.DoEvents()

                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmmain.openMenu407()
                ' Stops the next step from going past Maximum, which ProgressBar rejects. For
                ' example, with Maximum 40 the value is 20, 20 + 20 = 40 is at least 40, so it
                ' resets to 0 and then moves to 20.
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20

                ' Fills the controls again from the arrays that openMenu407 has just refreshed.
                LoadPara()
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                UseWaitCursor = False
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
        End Try

        ' Runs after both success and a logged error, so the node tree is always enabled again.
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub R44_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R44_1.CheckedChanged
        ' Keeps GroupBox9 editable only while R44_1 is checked. R311 separately hides this group.
        If R44_1.Checked = True Then
            GroupBox9.Enabled = True
        Else
            GroupBox9.Enabled = False
        End If
    End Sub

End Class
