' Lets the user view and edit one meter's parameter set on the device and write the changes back.
' Load and Update fill the controls through LoadPara. Apply collects every textbox and radio
' choice into an array indexed by device parameter number, and builds parameters 2, 3 and 4 as
' character strings from radio buttons plus characters kept from the current para_val values. It
' then sends only the parameters that differ from para_val through frmmain.R_ReqResp and reads the
' whole set back in chunks before reloading. The TLP buttons share the frmTLP form: each sets its
' point-type list and target textbox, then disables this form and shows frmTLP.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports CommonLib.Common
Imports CommonLib.obj
Imports CommonLib.clsCommon
Imports RMIS.clsValueConv
Imports RMIS.clsDatabase
Imports RMIS.CommFunctions
Imports RMIS.CommFunctionsGui
Imports RMIS.PreDefineFunctions


Partial Public Class frmMeterValue103
    Inherits System.Windows.Forms.Form

    Private Sub frmMeterValue103_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            Me.SetStyle(ControlStyles.UserPaint, True)
            Me.SetStyle(ControlStyles.UseTextForAccessibility, True)
            ' The form always opens on the first tab, whichever tab was last shown.
            Me.TabControlEX1.SelectTab(0)
            RMISMain.Text = ("Remote Management Information System " + Node.Text)
            ischild = True
            ' set_right runs before LoadPara, so rights are applied before the parameter values
            ' are written into the controls.
            Call set_right()
            Call LoadPara()

            ' GroupBox15 stays visible only when Product is FB107, FB103 or FB104; any other
            ' product hides it for the life of the form.
            If Product = "FB107" Or Product = "FB103" Or Product = "FB104" Then
            Else
                Me.GroupBox15.Visible = False
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmMeterValue103_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons of the pair are wired here, so a change in either direction raises this one
    ''' handler.
    ''' </summary>
    Private Sub R4_3_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R4_3_0.CheckedChanged, R4_3_1.CheckedChanged
        Try

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R4_3_0_CheckedChanged", Now)
        End Try
    End Sub

    'Set properties for Exchane parameters
    Private Sub R3_7_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R3_7_0.CheckedChanged, R3_7_1.CheckedChanged
        Dim ctrl As Control

        Try
            ' When R3_7_0 is checked, T43_1 is editable and T60 and every Textbox in
            ' TableLayoutPanel3 are disabled; otherwise the reverse. btnApply still reads the
            ' disabled boxes, so their current text is still compared and can still be sent.
            If R3_7_0.Checked = True Then

                T43_1.Enabled = True
                T60.Enabled = False

                For Each ctrl In TableLayoutPanel3.Controls
                    If TypeOf ctrl Is CommonControls.Textbox Then
                        ctrl.Enabled = False
                    End If
                Next ctrl
            Else

                T43_1.Enabled = False
                T60.Enabled = True

                For Each ctrl In TableLayoutPanel3.Controls
                    If TypeOf ctrl Is CommonControls.Textbox Then
                        ctrl.Enabled = True
                    End If
                Next ctrl
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R3_7_0_CheckedChanged", Now)
        End Try
    End Sub

    Private Sub R46_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R46_1.CheckedChanged, R46_0.CheckedChanged
        Try
            ' GroupBox9 is editable only while R46_0 is unchecked. btnApply reads its textboxes
            ' either way.
            If R46_0.Checked = True Then
                GroupBox9.Enabled = False
            Else
                GroupBox9.Enabled = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R46_1_CheckedChanged", Now)
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim itr As Integer
        ' Candidate values indexed by device parameter number (0 to 101). Entries still Nothing
        ' after collection are later filled from para_val so they don't count as changes.
        Dim str_cp_vp(101) As String
        Dim k As Integer
        Dim ctrl As Control
        Dim index As Integer 'Stores the index of parameter in control name 
        Dim no_of_Para As Integer 'Stores the no of parameter that has to be change 
        ' Parameter numbers that differ, packed from slot 0 upward; k is the next free slot and
        ' ends equal to no_of_Para.
        Dim ParaToChangeIndex(101) As String ' toreas the actual index of parameter on device as it is different from control parameter index
        Dim str_Req As String
        Dim para As Integer
        Dim par_value As String
        Dim temp As Integer


        Try
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0

            Prg1.Value = Prg1.Value + 20

            k = 0
            no_of_Para = 0

            par_value = ""

            ' Each textbox name must be one letter followed only by the parameter number, e.g.
            ' "T43" gives Mid = "43", which becomes index 43 under Option Strict Off. A name with
            ' any other suffix fails to convert, the Catch logs it and nothing is sent.
            For Each ctrl In TableLayoutPanel3.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl In GroupBox32.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl In GroupBox7.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl In GroupBox9.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl In GroupBox11.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl


            For Each ctrl In TableLayoutPanel1.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl


            For Each ctrl In TableLayoutPanel2.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl


            For Each ctrl In GroupBox13.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl In GroupBox26.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl In GroupBox25.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl

            ' Containers are read in this order, so if two of them hold a textbox with the same
            ' number, the later container's text wins.
            For Each ctrl In TabPage4.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    str_cp_vp(index) = ctrl.Text
                End If
            Next ctrl

            ' The bar wraps to 0 whenever another 20 would reach or pass Maximum, so it never
            ' overflows. With Maximum 100 and Value 80, it resets to 0 and then shows 20.
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            str_cp_vp(0) = T0.Text

            ' Parameter 6 has two textboxes. T6_1 is used only if it differs from the current
            ' value, then T6 overrides it if T6 also differs, so T6 wins when both are edited.
            ' Parameter 43 follows the same rule.
            If ((T6_1.Text) <> (para_val(6))) Then
                str_cp_vp(6) = T6_1.Text
            End If
            If ((T6.Text) <> (para_val(6))) Then
                str_cp_vp(6) = T6.Text
            End If


            If ((T43_1.Text) <> (para_val(43))) Then
                str_cp_vp(43) = T43_1.Text
            End If
            If ((T43.Text) <> (para_val(43))) Then
                str_cp_vp(43) = T43.Text
            End If

            str_cp_vp(17) = T17.Text
            str_cp_vp(16) = T16.Text


            ' The numbers are stored as strings by implicit conversion. If no button of a group is
            ' checked, the entry stays Nothing and later falls back to para_val.
            If (R12_0.Checked = True) Then
                str_cp_vp(12) = 0
            ElseIf (R12_1.Checked = True) Then
                str_cp_vp(12) = 1
            ElseIf (R12_2.Checked = True) Then
                str_cp_vp(12) = 2
            End If

            If (R9_0.Checked = True) Then
                str_cp_vp(9) = 0
            ElseIf (R9_1.Checked = True) Then
                str_cp_vp(9) = 1
            ElseIf (R9_2.Checked = True) Then
                str_cp_vp(9) = 2
            End If

            If (R57_1.Checked = True) Then
                str_cp_vp(57) = 1
            ElseIf (R57_3.Checked = True) Then
                str_cp_vp(57) = 3
            End If

            If (R46_0.Checked = True) Then
                str_cp_vp(46) = 0
            ElseIf (R46_1.Checked = True) Then
                str_cp_vp(46) = 1
            End If


            If (R58_1.Checked = True) Then
                str_cp_vp(58) = 1
            ElseIf (R58_0.Checked = True) Then
                str_cp_vp(58) = 0
            End If
            ' Parameter 3 is built left to right, one character per position. Position 1 comes
            ' from R3_7, position 2 is always "0", position 3 comes from R3_5, positions 4–5
            ' either copy the current 5th character or come from R3_3, position 6 comes from R3_2,
            ' and positions 7–8 come from R3_1 or copy the current 7th character.
            par_value = ""

            If (R3_7_0.Checked = True) Then
                par_value = "0"
            Else
                par_value = "1"
            End If

            par_value += "0"

            If (R3_5_0.Checked = True) Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            ' Example: with R3_7_0, R3_5_0, R3_3_1, R3_2_0 and R3_1_1 checked, the string is
            ' "0"+"0"+"0"+"01"+"0"+"11" = "00001011". If no button in a branch is checked, that
            ' branch adds nothing and the string comes out shorter.
            If (R3_4_1.Checked = True) Then
                par_value += "1"
                par_value += Mid(para_val(3), 5, 1)

            ElseIf (R3_3_0.Checked = True) Then
                par_value += "00"
            ElseIf (R3_3_1.Checked = True) Then
                par_value += "01"
            End If

            If (R3_2_0.Checked = True) Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            If (R3_0_0.Checked = True) Then
                par_value += Mid(para_val(3), 7, 1)
                par_value += "0"

            ElseIf (R3_1_0.Checked = True) Then
                par_value += "01"
            ElseIf (R3_1_1.Checked = True) Then
                par_value += "11"
            End If
            str_cp_vp(3) = par_value
            par_value = ""

            ' Parameter 4 takes seven characters from R4_7 down to R4_1 and copies the 8th from
            ' the current value. For position 2, R4_6_1 checked writes "0", unlike the other
            ' positions, where the _0 button writes "0".
            If (R4_7_0.Checked = True) Then
                par_value = "0"
            Else
                par_value = "1"
            End If

            If (R4_6_1.Checked = True) Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            If (R4_5_0.Checked = True) Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            If (R4_4_0.Checked = True) Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            If (R4_3_0.Checked = True) Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            If (R4_2_0.Checked = True) Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            If (R4_1_0.Checked = True) Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            par_value += Mid(para_val(4), 8, 1)

            str_cp_vp(4) = par_value
            par_value = ""

            ' Parameter 2 keeps positions 1, 5 and 8 from the current value. Positions 2–3 come
            ' from a four-way choice: R2_6 gives "00", R2_6_2 gives "01", R2_6_1 gives "10" and
            ' R2_6_3 gives "11", so the button suffixes don't match the bits. Positions 4, 6 and 7
            ' come from R2_4, R2_2 and R2_1.
            par_value = Mid(para_val(2), 1, 1)

            If R2_6.Checked = True Then
                par_value += "00"
            ElseIf R2_6_2.Checked = True Then
                par_value += "01"
            ElseIf R2_6_1.Checked = True Then
                par_value += "10"
            ElseIf R2_6_3.Checked = True Then
                par_value += "11"

            End If

            If R2_4_0.Checked = True Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            par_value += Mid(para_val(2), 5, 1)

            If R2_2_0.Checked = True Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            If R2_1_0.Checked = True Then
                par_value += "0"
            Else
                par_value += "1"
            End If

            par_value += Mid(para_val(2), 8, 1)

            str_cp_vp(2) = par_value

            ' In VB an empty string equals Nothing, so a textbox left empty also takes the current
            ' value and is never sent as a change.
            For para = 0 To para_val.Length - 1
                If str_cp_vp(para) = Nothing Then
                    str_cp_vp(para) = para_val(para)
                End If
            Next

            ' Only entries that still differ from para_val are listed. With no differences,
            ' no_of_Para stays 0 and nothing is sent.
            For para = 0 To para_val.Length - 1

                If str_cp_vp(para) <> para_val(para) Then
                    no_of_Para = no_of_Para + 1

                    ParaToChangeIndex(k) = para
                    k += 1
                End If

            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            If no_of_Para <> 0 Then
                If connected Then
                    ' Answering No sends nothing and LoadPara refills the controls, discarding the
                    ' edits.
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmmain.trvNode.Enabled = False
                        Windows.Forms.Application.DoEvents()
                        ' temp holds the total number of parameters to read back after the write.
                        temp = MRTotPara
                        ' The write goes out with All_Recd True and Second_Req False. The first
                        ' read-back goes out with both False, later chunks with Second_Req True,
                        ' and the last chunk with All_Recd True.
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False


                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' The request carries the point (MRPt, MRLogicNum, MRDs), the list of
                        ' changed indices with its count, and the full value array.
                        str_Req = obj.ROCOpcode181(MRPt, MRLogicNum, MRDs, ParaToChangeIndex, no_of_Para, str_cp_vp)

                        LogGen(str_Req, "Change Meter value Request")

                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(str_Req)
                        frmmain.full_response = ""
                        frmmain.All_Recd = False
                        frmmain.Second_Req = False

                        itr = 0

                        ' The read-back requests 50 parameters at a time from offset itr. Example:
                        ' MRTotPara 120 gives (50 at 0), (50 at 50), then the remainder 20 at 100.
                        ' With exactly 100, the loop sends two chunks, temp ends at 0, and only
                        ' All_Recd is set, with no third request.
                        While temp >= 50
                            para = 50
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            str_Req = obj.ROCOpCode167(MRPt, MRLogicNum, para, itr)

                            LogGen(str_Req, "Get Meter value Request")

                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            frmmain.R_ReqResp(str_Req)
                            frmmain.Second_Req = True

                            temp = temp - para
                            itr = itr + para
                            no_of_Para = no_of_Para + 1
                        End While
                        ' After the loop temp is always below 50, so this branch handles any
                        ' nonzero remainder.
                        If temp <= 50 And Not temp = 0 Then

                            frmmain.All_Recd = True

                            no_of_Para = no_of_Para + 1
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            str_Req = obj.ROCOpCode167(MRPt, MRLogicNum, temp, itr)

                            LogGen(str_Req, "Get Meter value Request")

                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            frmmain.R_ReqResp(str_Req)
                        ElseIf temp = 0 Then
                            frmmain.All_Recd = True
                        End If

                        If Prg1.Value = Prg1.Maximum Then
                            Prg1.Value = 0

                        End If


                        ' connected is checked again after the exchange; the reload and the
                        ' "Changed" message run only if it still holds.
                        If connected = True Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            Call LoadPara()
                            MsgBox("Changed")
                        End If

                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        Call LoadPara()
                    End If
                End If
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' These lines run after the Try, even after a logged exception, so the bar, the cursor and
        ' the node tree are always restored.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Each TLP button passes frmTLP the number of point types, their names in para, this form as
    ''' owner and the textbox to fill. It then disables this form before showing frmTLP.
    ''' </summary>
    Private Sub btnTLP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP.Click
        Try
            frmTLP.ptCount = 1

            ' The offered type follows the R2_1 choice: AIN when R2_1_0 is checked, PIN otherwise.
            ' The same button sets position 7 of parameter 2 in btnApply.
            If R2_1_0.Checked = True Then
                frmTLP.para(0) = "AIN"
            Else
                frmTLP.para(0) = "PIN"
            End If
            frmTLP.frm = Me
            frmTLP.txt = T48
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' T49, T50 and T47 each offer the same two types, MVS and AIN.
    ''' </summary>
    Private Sub btnTLP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP1.Click
        Try
            frmTLP.ptCount = 2
            frmTLP.para(0) = "MVS"
            frmTLP.para(1) = "AIN"
            frmTLP.frm = Me
            frmTLP.txt = T49
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP1_Click", Now)
        End Try
    End Sub

    Private Sub btnTLP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP2.Click
        Try
            frmTLP.ptCount = 2
            frmTLP.para(0) = "MVS"
            frmTLP.para(1) = "AIN"
            frmTLP.frm = Me
            frmTLP.txt = T50
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP2_Click", Now)
        End Try
    End Sub


    Private Sub btnTLP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP3.Click
        Try
            frmTLP.ptCount = 2
            frmTLP.para(0) = "MVS"
            frmTLP.para(1) = "AIN"
            frmTLP.frm = Me
            frmTLP.txt = T47
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP3_Click", Now)
        End Try

    End Sub

    ''' <summary>
    ''' T59 is the only target offered four point types.
    ''' </summary>
    Private Sub btnTLP4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP4.Click
        Try
            frmTLP.ptCount = 4
            frmTLP.para(0) = "MVS"
            frmTLP.para(1) = "AIN"
            frmTLP.para(2) = "FLWNEW"
            frmTLP.para(3) = "PIN"
            frmTLP.frm = Me
            frmTLP.txt = T59
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP4_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' When not connected, this does nothing except reset the cursor and re-enable the node tree.
    ''' When connected, frmmain.openMenu runs before LoadPara refills the controls.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            If connected = True Then
                Me.UseWaitCursor = True
                frmmain.trvNode.Enabled = False
                System.Windows.Forms.Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0

                Prg1.Value = Prg1.Value + 20

                frmmain.openMenu()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                Call LoadPara()
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False

            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
        End Try
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Windows.Forms.Application.DoEvents()
    End Sub

End Class
