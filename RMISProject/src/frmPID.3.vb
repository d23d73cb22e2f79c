' Moves PID parameter values between the shared para_val array and this form's controls, and
' writes edited values back to the device. LoadPara fills text boxes using the number in each
' box's name. It also decodes the eight-character flag string in para_val(1), and the mode in
' para_val(30) or in that string, into radio buttons. btnApply_Click runs the reverse mapping and
' sends only the indices that differ, with ROCOpcode181. It then reads the block back with
' ROCOpCode167 and calls LoadPara to redisplay it. The R30 radio handlers switch which panels are
' visible, and the TLP buttons open frmTLP to fill T5 or T15.
Imports CommonLib.Common
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic

Partial Public Class frmPID
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every input on the form from para_val, so para_val must already hold values.
    ''' btnApply_Click calls it again after the write and read-back, or to discard edits.
    ''' </summary>
    Sub LoadPara()
        Try
            Dim ctl As Control
            Dim idx As Integer
            For Each ctl In TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ' A text box named T12 gives Mid("T12", 2) = "12", so index 12. Every text box
                    ' in these containers must be named T followed by a number within para_val's
                    ' bounds, or CInt or the array access throws.
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In TableLayoutPanel2.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In TableLayoutPanel3.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In TableLayoutPanel4.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In TableLayoutPanel5.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In TableLayoutPanel6.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In GroupBox8.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In GroupBox9.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next
            For Each ctl In GroupBox10.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    ctl.Text = para_val(idx)
                End If
            Next

            ' These boxes are set by name, whichever container holds them.
            T0.Text = para_val(0)
            T3.Text = para_val(3)
            T4.Text = para_val(4)
            T25.Text = para_val(25)
            T31.Text = para_val(31)
            Dim str As String
            ' para_val(1) is read as eight digit characters. Position 1 maps to R1_7, position 2
            ' to R1_6, positions 4 to 6 to R1_4, R1_3 and R1_2, and position 8 to R1_0. Each
            ' character is compared numerically with 1, so "10000110" selects R1_7_1, R1_2_1 and
            ' R1_0_0.
            str = para_val(1)
            If Mid(str, 6, 1) = 1 Then
                R1_2_1.Checked = True
            Else
                R1_2_0.Checked = True
            End If
            If Mid(str, 5, 1) = 1 Then
                R1_3_1.Checked = True
            Else
                R1_3_0.Checked = True
            End If

            If Mid(str, 1, 1) = 1 Then
                R1_7_1.Checked = True
            Else
                R1_7_0.Checked = True
            End If

            If Mid(str, 8, 1) = 1 Then
                R1_0_1.Checked = True
            Else
                R1_0_0.Checked = True
            End If

            ' Position 4 is inverted: a 1 selects R1_4_0. This matches btnApply_Click, which
            ' writes 0 there when R1_4_1 is checked.
            If Mid(str, 4, 1) = 1 Then
                R1_4_0.Checked = True
            Else
                R1_4_1.Checked = True
            End If
            If Mid(str, 2, 1) = 1 Then
                R1_6_1.Checked = True
            Else
                R1_6_0.Checked = True
            End If

            ' For FB107, para_val(30) holds mode 0, 1 or 2, and any other value leaves the radios
            ' unchanged. Setting Checked raises CheckedChanged, so the R30 handlers rearrange the
            ' panels as a side effect of loading.
            str = para_val(30)
            If common.Product = "FB107" Then
                If str = 1 Then
                    R30_1.Checked = True
                ElseIf str = 2 Then
                    R30_2.Checked = True
                ElseIf str = 0 Then
                    R30_0.Checked = True
                End If
            End If
            If common.Product = "FB103" Or common.Product = "FB104" Or common.Product = "FB503" Or common.Product = "FB504" Then
                T27.Text = para_val(27)
            End If
            ' For FB103, FB104, FB503 and FB504 the mode comes from the seventh flag character
            ' instead: 1 selects R30_0 and 0 selects R30_1. R30_2 is never chosen here for these
            ' products.
            str = Mid(para_val(1), 7, 1)
            If common.Product = "FB103" Or common.Product = "FB104" Or common.Product = "FB503" Or common.Product = "FB504" Then
                If str = 1 Then
                    R30_0.Checked = True
                ElseIf str = 0 Then
                    R30_1.Checked = True
                End If
            End If
        Catch ex As Exception
            ' Rethrows so the caller decides what to do; when called from btnApply_Click the
            ' exception reaches that handler's logging catch.
            Throw
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' val uses the same indices as para_val, 0 to 101, and holds the values to send.
            ' Entries the form does not set stay Nothing until the fill-in loop below.
            Dim val(101) As String
            Dim idx As Integer
            Dim ctl As Control
            Dim Temp As Integer
            Dim count As Integer = 0
            Dim response As String
            ' m_array lists the indices that changed, in ascending order; Temp is the next free
            ' slot.
            Dim m_array(101) As String
            Dim Result_Str As String = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            For Each ctl In TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    val(idx) = ctl.Text
                End If
            Next
            For Each ctl In TableLayoutPanel2.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    val(idx) = ctl.Text
                End If
            Next
            For Each ctl In TableLayoutPanel3.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    val(idx) = ctl.Text
                End If
            Next
            ' Each progress step restarts the bar at 0 when adding 20 would reach the maximum.
            ' With a maximum of 100 and a value of 80, it resets to 0 and then shows 20.
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            For Each ctl In TableLayoutPanel4.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    val(idx) = ctl.Text
                End If
            Next
            For Each ctl In TableLayoutPanel5.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    val(idx) = ctl.Text
                End If
            Next
            For Each ctl In TableLayoutPanel6.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    val(idx) = ctl.Text
                End If
            Next
            For Each ctl In GroupBox8.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    val(idx) = ctl.Text
                End If
            Next
            For Each ctl In GroupBox9.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    idx = CInt(Mid(ctl.Name, 2))
                    val(idx) = ctl.Text
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            val(0) = T0.Text
            val(3) = T3.Text
            val(4) = T4.Text
            val(25) = T25.Text
            val(31) = T31.Text
            ' T28, T29 and T32 to T34 are read only for FB107; for other products those entries
            ' later fall back to para_val.
            If common.Product = "FB107" Then
                val(28) = T28.Text
                val(29) = T29.Text
                val(32) = T32.Text
                val(33) = T33.Text
                val(34) = T34.Text
            End If
            If common.Product = "FB103" Or common.Product = "FB104" Or common.Product = "FB503" Or common.Product = "FB504" Then
                val(27) = T27.Text
            End If
            val(26) = T26.Text

            ' Rebuilds the flag string in the same eight-position order that LoadPara decodes. For
            ' example, R1_7_1, R1_6_0, R1_4_1, R1_3_0, R1_2_1, a kept seventh character of 1 and
            ' R1_0_0 give "10000110".
            Result_Str = ""
            If R1_7_1.Checked = True Then
                Result_Str = "1"
            Else
                Result_Str = "0"
            End If
            If R1_6_1.Checked = True Then
                Result_Str = Result_Str & "1"
            Else
                Result_Str = Result_Str & "0"
            End If
            ' The third character is always written as 0, whatever para_val(1) held there.
            Result_Str = Result_Str & "0"

            If R1_4_1.Checked = True Then
                Result_Str = Result_Str & "0"
            Else
                Result_Str = Result_Str & "1"
            End If

            If R1_3_1.Checked = True Then
                Result_Str = Result_Str & "1"
            Else
                Result_Str = Result_Str & "0"
            End If

            If R1_2_1.Checked = True Then
                Result_Str = Result_Str & "1"
            Else
                Result_Str = Result_Str & "0"
            End If
            If common.Product = "FB103" Or common.Product = "FB104" Or common.Product = "FB503" Or common.Product = "FB504" Then
                If R30_0.Checked = True Then
                    Result_Str = Result_Str & "1"
                Else
                    Result_Str = Result_Str & "0"
                End If
            Else
                ' Products outside the FB103 family keep the seventh character from the current
                ' para_val(1).
                Result_Str = Result_Str & Mid(para_val(1), 7, 1)
            End If
            If R1_0_1.Checked = True Then
                Result_Str = Result_Str & "1"
            Else
                Result_Str = Result_Str & "0"
            End If
            val(1) = Result_Str


            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' The FB107 mode is assigned as a number, and VB converts it to the string "1", "2" or
            ' "0".
            If common.Product = "FB107" Then
                If R30_1.Checked = True Then
                    val(30) = 1
                ElseIf R30_2.Checked = True Then
                    val(30) = 2
                ElseIf R30_0.Checked = True Then
                    val(30) = 0
                End If
            End If

            ' A String compared with = Nothing is true for both Nothing and "". A cleared text box
            ' therefore also takes the current value, so an empty box never sends an empty value.
            ' This loop needs para_val.Length to be at most 102.
            For idx = 0 To para_val.Length - 1
                If val(idx) = Nothing Then
                    val(idx) = para_val(idx)
                End If
            Next
            ' Compares against the trimmed current value, so padding in para_val does not count as
            ' a change. If only indices 3 and 25 differ, m_array(0) = "3", m_array(1) = "25" and
            ' count = 2.
            For idx = 0 To para_val.Length - 1
                If val(idx) <> Trim(para_val(idx)) Then
                    count = count + 1
                    m_array(Temp) = idx
                    Temp += 1
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' With no differences there is no prompt and nothing is sent; the code after End Try
            ' still resets the cursor, tree and bar.
            If count <> 0 Then
                ' When not connected, nothing is sent and no message is shown.
                If connected = False Then
                Else
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The node tree is disabled during the exchange, and DoEvents lets it
                        ' repaint before the blocking calls.
                        frmmain.trvNode.Enabled = False
                        Windows.Forms.Application.DoEvents()
                        ' frmmain's receive state is reset before each request so that R_ReqResp
                        ' starts from an empty response.
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20

                        ' Sends the count and list of changed indices together with the whole val
                        ' array. The raw response is logged before R_ReqResp handles it.
                        response = obj.ROCOpcode181(PIDPt, PIDLogicNum, PIDDs, m_array, count, val)
                        Call LogGen(response, "Change PID value Request")
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(response)
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20

                        ' Reads back PIDTotPara parameters starting at PIDStart, so the form shows
                        ' device-side values rather than the typed ones.
                        response = obj.ROCOpCode167(PIDPt, PIDLogicNum, PIDTotPara, PIDStart)
                        Call LogGen(response, "Get PID value Request")
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(response)
                        If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                        ' connected is checked again after the exchange; LoadPara and the
                        ' confirmation run only while it is still true.
                        If connected = False Then
                        Else
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            LoadPara()
                            MsgBox("Changed")
                        End If
                    Else
                        If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0

                        ' The user declined, so LoadPara overwrites the edits with para_val and
                        ' discards them.
                        LoadPara()
                    End If
                End If
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20

                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            ' Errors, including those rethrown by LoadPara, are logged with the form name, handler
            ' name and time, not rethrown.
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs on every path, including errors and count = 0, so the tree is re-enabled and the
        ' wait cursor and bar are cleared.
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Windows.Forms.Application.DoEvents()
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
    End Sub
    ''' <summary>
    ''' Mode 1 shows TableLayoutPanel1, 4 and 5 and GroupBox8 and 13, and hides the others. Each R30
    ''' handler acts only when its radio becomes checked, because CheckedChanged also fires for the
    ''' radio being unchecked.
    ''' </summary>
    Private Sub R30_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R30_1.CheckedChanged
        Try
            If R30_1.Checked = True Then
                TableLayoutPanel2.Visible = False
                GroupBox6.Visible = False
                TableLayoutPanel3.Visible = False
                GroupBox9.Visible = False
                TableLayoutPanel6.Visible = False
                lbl4.Visible = False
                T31.Visible = False
                TableLayoutPanel1.Visible = True
                TableLayoutPanel4.Visible = True
                TableLayoutPanel5.Visible = True
                GroupBox8.Visible = True
                GroupBox13.Visible = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R30_1_CheckedChanged", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 2 shows the groups that mode 1 hides and hides the ones it shows.
    ''' </summary>
    Private Sub R30_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R30_2.CheckedChanged
        Try
            If R30_2.Checked = True Then
                TableLayoutPanel2.Visible = True
                GroupBox6.Visible = True
                TableLayoutPanel3.Visible = True
                GroupBox9.Visible = True
                TableLayoutPanel6.Visible = True
                ' lbl4 and T31 stay hidden for the FB103 family in every mode.
                If common.Product = "FB103" Or common.Product = "FB104" Or common.Product = "FB503" Or common.Product = "FB504" Then
                    lbl4.Visible = False
                    T31.Visible = False
                Else
                    lbl4.Visible = True
                    T31.Visible = True
                End If
                TableLayoutPanel1.Visible = False
                TableLayoutPanel4.Visible = False
                TableLayoutPanel5.Visible = False
                GroupBox8.Visible = False
                GroupBox13.Visible = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R30_2_CheckedChanged", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 0 shows every group.
    ''' </summary>
    Private Sub R30_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R30_0.CheckedChanged
        Try
            If R30_0.Checked = True Then
                TableLayoutPanel2.Visible = True
                GroupBox6.Visible = True
                TableLayoutPanel3.Visible = True
                GroupBox9.Visible = True
                TableLayoutPanel6.Visible = True
                If common.Product = "FB103" Or common.Product = "FB104" Or common.Product = "FB503" Or common.Product = "FB504" Then
                    lbl4.Visible = False
                    T31.Visible = False
                Else
                    lbl4.Visible = True
                    T31.Visible = True
                End If

                TableLayoutPanel1.Visible = True
                TableLayoutPanel4.Visible = True
                TableLayoutPanel5.Visible = True
                GroupBox8.Visible = True
                GroupBox13.Visible = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R30_0_CheckedChanged", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to both R1_0 radios, and only R1_0_0's state decides. T25 is editable just when R1_0_0
    ''' is checked, which is a last flag character of 0.
    ''' </summary>
    Private Sub R1_0_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1_0_1.CheckedChanged, R1_0_0.CheckedChanged
        Try
            If R1_0_0.Checked = True Then
                T25.Enabled = True
            Else
                T25.Enabled = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R1_0_0_CheckedChanged", Now)
        End Try

    End Sub

    ''' <summary>
    ''' Sets up frmTLP with three point type names, this form as caller and T5 as the box to fill.
    ''' </summary>
    Private Sub btnTLP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP.Click
        Try
            frmTLP.ptCount = 3
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "PIN"
            frmTLP.para(2) = "FLWNEW"
            frmTLP.frm = Me
            frmTLP.txt = T5
            ' Disabling this form blocks edits while frmTLP is open; Show is non-modal, so this
            ' handler returns at once.
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Same as btnTLP_Click, but the target box is T15.
    ''' </summary>
    Private Sub btnTLP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP1.Click
        Try
            frmTLP.ptCount = 3
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "PIN"
            frmTLP.para(2) = "FLWNEW"
            frmTLP.frm = Me
            frmTLP.txt = T15
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP1_Click", Now)
        End Try
    End Sub

End Class
