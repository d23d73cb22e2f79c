' Collects the meter settings typed or chosen across the form's containers and rebuilds them into
' three value sets: system parameters, meter point parameters and two standalone system variables.
' Each set is compared with the values loaded earlier into para_val, meter_para and sys_val, and
' only changed entries are sent. The user must confirm before requests go out through
' obj.ROCOpcode181 and frmmain.R_ReqResp, and the form then reloads with LoadPara. The same loaded
' arrays drive the unit labels, where isUsUnit is shared with the R330 handler. Those arrays must
' be filled before Apply is pressed, because every comparison reads them.
Imports CommonLib
Partial Public Class frmMeter407
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the new values into str_sys_val (indexed like para_val), str_PonCH_InCh (like
    ''' meter_para) and str_Aout (indices 10 and 2 only). Each set that differs from its loaded copy
    ''' becomes its own request. The three sets are sent in that order after one Yes, then the form
    ''' is refreshed; on No, LoadPara discards the edits.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        ' Each array has indices 0 to 101; a textbox number above 101 raises an exception that the
        ' Catch below logs, ending the apply.
        Dim str_sys_val(101) As String
        Dim str_Aout(101) As String
        Dim str_PonCH_InCh(101) As String
        Dim Ain(101) As String
        ' Ain, PonCH and Aoutno collect the indices of changed entries, stored as strings, in the
        ' order found.
        Dim PonCH(101) As String
        Dim Aoutno(101) As String
        Dim cntr As Integer
        Dim cntr1 As Integer
        Dim SysVal_count As Integer
        Dim i As Integer
        Dim z As Integer

        Dim Combine_val As String = ""


        Dim controlname As Control
        Dim sendstr As String
        Dim All_Recd_para As Integer
        Dim dsdetail As DataSet
        Dim ROCReset As Boolean
        Dim ConReset As Boolean

        Try


            ' The progress bar advances in steps of 20 and wraps to 0 whenever the next step would
            ' reach Maximum, so it keeps moving however many requests run.
            Me.UseWaitCursor = True

            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            cntr = 0
            cntr1 = 0
            i = 0


            ' A textbox's name after its first character is converted to the array index, e.g.
            ' "T46" gives "46", so its text lands in str_sys_val(46); a name whose remainder is
            ' not purely numeric makes the conversion throw.
            For Each controlname In GroupBox4.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text


                End If
            Next
            ' Runs after the GroupBox4 loop but before the other containers, so a later textbox
            ' that also maps to index 21 would still overwrite this value.
            If R311.Checked = True Then
                str_sys_val(21) = T21_1.Text


            End If

            ' The containers are read in a fixed order, and when two textboxes map to the same
            ' index the last one read wins.
            For Each controlname In GroupBox11.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text


                End If
            Next

            For Each controlname In GroupBox9.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text
                End If
            Next

            For Each controlname In TableLayoutPanel1.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text


                End If
            Next

            For Each controlname In TableLayoutPanel2.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text


                End If
            Next

            For Each controlname In GroupBox18.Controls
                If TypeOf controlname Is CommonControls.Textbox Then
                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text


                End If
            Next

            For Each controlname In GroupBox20.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text


                End If
            Next

            For Each controlname In TabPage4.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text

                End If
            Next

            For Each controlname In GroupBox24.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text

                End If
            Next
            For Each controlname In GroupBox13.Controls
                If TypeOf controlname Is CommonControls.Textbox Then

                    z = Mid(controlname.Name, 2)
                    str_sys_val(z) = controlname.Text

                End If
            Next

            ' Index 13 is read straight from T13, wherever that textbox sits in the layout.
            str_sys_val(13) = T13.Text



            ' The entered value is scaled by 20 before being stored, e.g. "2.5" becomes "50";
            ' non-numeric text makes CDbl throw into the Catch.
            str_sys_val(8) = CDbl(T8.Text) * 20

            ' Parameter 3 is an eight-character bit string. Its first and eighth characters are
            ' kept from the loaded value and the six between come from radio buttons. E.g. loaded
            ' "10000000" with R3_6_1, R340 and R310 checked, R330 unchecked and R321 checked gives
            ' "1"+"10"+"0"+"1"+"1"+"0"+"0" = "11001100".
            Combine_val = Mid(para_val(3), 1, 1)

            If R3_6.Checked = True Then
                Combine_val = Combine_val + "00"
            ElseIf R3_6_2.Checked = True Then
                Combine_val = Combine_val + "01"
            ElseIf R3_6_1.Checked = True Then
                Combine_val = Combine_val + "10"
            ElseIf R3_6_3.Checked = True Then
                Combine_val = Combine_val + "11"
            End If

            If R340.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            ' R330 checked writes "0" here, and the same button sets isUsUnit in
            ' R330_CheckedChanged, so US units correspond to "0" in this position.
            If R330.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            ' Unlike its neighbours, this button writes "1" when checked.
            If R321.Checked = True Then
                Combine_val = Combine_val + "1"
            Else
                Combine_val = Combine_val + "0"
            End If

            If R310.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            Combine_val = Combine_val + Mid(para_val(3), 8, 1)

            str_sys_val(3) = Combine_val

            ' Assigning a number to the String array stores its text, "1" or "0".
            If R44_1.Checked = True Then
                str_sys_val(44) = 1
            Else
                str_sys_val(44) = 0
            End If

            ' Assigning 0 or 1 converts to the string "0" or "1". The following + operations have
            ' two string operands, so they concatenate rather than add.
            If R470.Checked = True Then
                Combine_val = 0
            Else
                Combine_val = 1
            End If

            If R461.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            ' Parameter 4 keeps its third and eighth characters from the loaded value; the other
            ' six come from R470, R461, R440, R4_3_0, R4_2_0 and R410 in that order.
            Combine_val = Combine_val + Mid(para_val(4), 3, 1)
            If R440.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            If R4_3_0.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            If R4_2_0.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            If R410.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            Combine_val = Combine_val + Mid(para_val(4), 8, 1)

            str_sys_val(4) = Combine_val

            ' If none of the three buttons is checked, index 12 stays as the containers left it,
            ' or it is filled from para_val further down.
            If R12_0.Checked = True Then
                str_sys_val(12) = 0
            ElseIf R12_1.Checked = True Then
                str_sys_val(12) = 1
            ElseIf R12_2.Checked = True Then
                str_sys_val(12) = 2
            End If

            ' Meter parameter 2 keeps its first three characters from meter_para(2), then appends
            ' a two-character field, one character for R2_2_0, and another two-character field.
            ' That gives eight characters, e.g. "101"+"00"+"1"+"11" = "10100111".
            Combine_val = Mid(meter_para(2), 1, 1)
            Combine_val = Combine_val + Mid(meter_para(2), 2, 1)
            Combine_val = Combine_val + Mid(meter_para(2), 3, 1)

            If R241.Checked = True Then
                Combine_val = Combine_val + "10"
            ElseIf R230.Checked = True Then
                Combine_val = Combine_val + "00"
            Else
                Combine_val = Combine_val + "01"
            End If

            If R2_2_0.Checked = True Then
                Combine_val = Combine_val + "0"
            Else
                Combine_val = Combine_val + "1"
            End If

            If R2_0_0.Checked = True Then
                Combine_val = Combine_val + "00"
            ElseIf R2_1_0.Checked = True Then
                Combine_val = Combine_val + "01"
            Else
                Combine_val = Combine_val + "11"
            End If


            str_PonCH_InCh(2) = Combine_val

            ' Meter parameters 1, 4 and 5 come straight from T_1, T4 and the R5 buttons; every
            ' other meter index is filled from meter_para below.
            str_PonCH_InCh(1) = T_1.Text

            If R5_0.Checked = True Then
                str_PonCH_InCh(5) = 0
            ElseIf R5_1.Checked = True Then
                str_PonCH_InCh(5) = 1
            ElseIf R5_2.Checked = True Then
                str_PonCH_InCh(5) = 2
            End If

            str_PonCH_InCh(4) = T4.Text

            ' SysVal_count is set to 1, not incremented. Each standalone variable is sent in its
            ' own single-value request, with Aoutno(0) reset before each send.
            SysVal_count = 0
            ROCReset = False


            str_Aout(10) = T10_15.Text
            ' The comparison is textual, so "5" against a loaded "5.0" counts as a change.
            If str_Aout(10) <> sys_val(10) Then
                ROCReset = True

                SysVal_count = 1
                Aoutno(0) = 10

            End If


            ConReset = False


            str_Aout(2) = T2_15.Text
            If str_Aout(2) <> sys_val(2) Then
                ConReset = True

                SysVal_count = 1


                Aoutno(0) = 2
            End If


            ' Entries nobody filled take the loaded value, so they never count as changes. In VB
            ' an empty string also equals Nothing, so a cleared textbox is restored rather than
            ' sent as blank.
            For z = 0 To para_val.Length - 1
                If str_sys_val(z) = Nothing Then
                    str_sys_val(z) = para_val(z)
                End If

            Next

            ' E.g. if only indices 8 and 46 differ, Ain becomes {"8","46"} and cntr is 2.
            For z = 0 To para_val.Length - 1
                If str_sys_val(z) <> para_val(z) Then
                    cntr = cntr + 1
                    Ain(i) = z
                    i = i + 1

                End If

            Next

            If (Prg1.Value + 20) >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20


            ' Meter values get the same fill-then-compare treatment, against meter_para with their
            ' own counter cntr1.
            For z = 0 To meter_para.Length - 1
                If str_PonCH_InCh(z) = Nothing Then
                    str_PonCH_InCh(z) = meter_para(z)
                End If

            Next

            i = 0
            For z = 0 To meter_para.Length - 1

                If str_PonCH_InCh(z) <> meter_para(z) Then

                    cntr1 = cntr1 + 1
                    PonCH(i) = z
                    i = i + 1

                End If

            Next


            ' When nothing changed, or when not connected, no prompt appears and the method goes
            ' straight to the cleanup after the Try.
            If cntr <> 0 Or cntr1 <> 0 Or SysVal_count <> 0 Then
                If connected = True Then

                    If MsgBox("Do you want to apply change?", vbYesNo) = vbYes Then

                        ' The main tree is disabled so the user cannot switch nodes while requests
                        ' run; DoEvents lets the change paint. The cleanup after the Try
                        ' re-enables it on every path.
                        frmmain.trvNode.Enabled = False
                        Application.DoEvents()
                        If (cntr <> 0) Then
                            All_Recd_para = MRTotPara
                            ' frmmain's response state is cleared before each request:
                            ' full_response emptied, All_Recd set and Second_Req cleared.
                            frmmain.full_response = ""
                            frmmain.All_Recd = True
                            frmmain.Second_Req = False
                            If (Prg1.Value + 20) >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20


                            ' Sends the changed-index list and its count together with the whole
                            ' value array, addressed by the meter's point type, logical number and
                            ' data set.
                            sendstr = obj.ROCOpcode181(MRPt, MRLogicNum, MRDs, Ain, cntr, str_sys_val)
                            Call LogGen(sendstr, "Change Meter value Request")
                            If (Prg1.Value + 20) >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            frmmain.R_ReqResp(sendstr)

                        End If
                        If (cntr1 <> 0) Then
                            All_Recd_para = MRTotalPara_m
                            frmmain.full_response = ""
                            frmmain.All_Recd = True
                            frmmain.Second_Req = False
                            If (Prg1.Value + 20) >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20

                            ' The meter request uses the _m point type, logical number and data
                            ' set with the PonCH indices and str_PonCH_InCh.
                            sendstr = obj.ROCOpcode181(MRPt_m, MRLogicNum_m, MRDs_m, PonCH, cntr1, str_PonCH_InCh)
                            Call LogGen(sendstr, "Change Meter value Request")
                            If (Prg1.Value + 20) >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            frmmain.R_ReqResp(sendstr)

                        End If


                        ' Each standalone system variable needs its parameter details from the
                        ' database. They are queried by ROC type, system-variable point type and
                        ' index, and the resulting DataSet is passed where the other requests pass
                        ' their data set.
                        If (SysVal_count <> 0) Then

                            If ROCReset = True Then
                                Aoutno(0) = 10
                                frmmain.full_response = ""
                                frmmain.All_Recd = True
                                frmmain.Second_Req = False

                                Dim arrPara As New ArrayList
                                arrPara.Add("@roctypeid")
                                arrPara.Add(ROCCommon.RocType)
                                arrPara.Add("@pointtype")
                                arrPara.Add(RMISConstant.Constants.PtSystemVar)
                                arrPara.Add("@srno")
                                arrPara.Add(Aoutno(0))

                                dsdetail = DAL.MakeQuery(RMISConstant.Constants.QPOINTPARALENGTH, arrPara)

                                If (Prg1.Value + 20) >= Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 20
                                ' System variables are addressed with logical number 0.
                                sendstr = obj.ROCOpcode181(RMISConstant.Constants.PtSystemVar, 0, dsdetail, Aoutno, SysVal_count, str_Aout)
                                Call LogGen(sendstr, "Change contract hour value Request")

                                If (Prg1.Value + 20) >= Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 20
                                frmmain.R_ReqResp(sendstr)
                            End If

                            If ConReset = True Then
                                Aoutno(0) = 2
                                frmmain.full_response = ""
                                frmmain.All_Recd = True
                                frmmain.Second_Req = False

                                Dim arrPara As New ArrayList
                                arrPara.Add("@roctypeid")
                                arrPara.Add(ROCCommon.RocType)
                                arrPara.Add("@pointtype")
                                arrPara.Add(RMISConstant.Constants.PtSystemVar)
                                arrPara.Add("@srno")
                                arrPara.Add(Aoutno(0))

                                dsdetail = DAL.MakeQuery(RMISConstant.Constants.QPOINTPARALENGTH, arrPara)

                                If (Prg1.Value + 20) >= Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 20
                                sendstr = obj.ROCOpcode181(RMISConstant.Constants.PtSystemVar, 0, dsdetail, Aoutno, SysVal_count, str_Aout)
                                Call LogGen(sendstr, "Change MeterId  value Request")
                                If (Prg1.Value + 20) >= Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 20

                                frmmain.R_ReqResp(sendstr)
                            End If


                        End If


                        ' After all requests, the menu is reopened through frmmain. connected is
                        ' checked again before reloading, so no confirmation appears when it is
                        ' False by then.
                        frmmain.openMenu407()


                        If connected = True Then

                            If (Prg1.Value + 20) >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20

                            LoadPara()
                            MsgBox("Changed")
                        End If

                    Else
                        If (Prg1.Value + 20) >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20

                        LoadPara()

                    End If

                End If

            End If
        Catch Ex As Exception
            ' Errors are only logged with the form name, method name and time. The cleanup below
            ' still runs, so the cursor, progress bar and tree are always restored.
            SystemErrorLog(Ex, Me.Name, "btnApply_Click", Now)
        End Try


        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False

        frmmain.trvNode.Enabled = True
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Switches every unit label between US and metric according to isUsUnit. lblUnit is a flow
    ''' unit chosen by para_val(43), 0, 1 or 2, when R311 is checked, and a pressure unit otherwise.
    ''' A para_val(43) outside 0 to 2 leaves lblUnit unchanged.
    ''' </summary>
    Private Sub unit()
        If isUsUnit = True Then
            Label6.Text = "Inches"
            Label7.Text = "Inches"
            Label8.Text = "InH2O"
            If R311.Checked = True Then
                If para_val(43) = 0 Then
                    lblUnit.Text = "MCF/Day"
                ElseIf para_val(43) = 1 Then
                    lblUnit.Text = "CCF/Day"
                ElseIf para_val(43) = 2 Then
                    lblUnit.Text = "10MCF/Day"
                End If
            Else
                lblUnit.Text = "InH2O"
            End If
            Label27.Text = "PSI"
            Label26.Text = "Deg F"
            Label22.Text = "InH2O"
            Label23.Text = "InH2O"
            R461.Text = "BTU/LB"
            R460.Text = "BTU/CF"
            Label37.Text = "PSIA"
            Label62.Text = "PSIA"
            Label61.Text = "Deg F"
            Label58.Text = "Feet"
            lblCp.Text = "Lbm/Ft-sec"
            Label35.Text = "Deg F"
            Label33.Text = "Deg F"
            Label74.Text = "MCF/Day"
            Label73.Text = "MCF/Day"

        Else
            Label6.Text = "Millimeters"
            Label7.Text = "Millimeters"
            Label8.Text = "kPa"
            If R311.Checked = True Then
                If para_val(43) = 0 Then
                    lblUnit.Text = "kM3/Day"
                ElseIf para_val(43) = 1 Then
                    lblUnit.Text = "100m3/Day"
                ElseIf para_val(43) = 2 Then
                    lblUnit.Text = "10km3/Day"
                End If
            Else
                lblUnit.Text = "kPa"
            End If
            Label27.Text = "kPa"
            Label26.Text = "Deg C"
            Label22.Text = "kPa"
            Label23.Text = "kPa"
            R461.Text = "MJ/Kg"
            R460.Text = "MJ/M3"
            Label37.Text = "kPa"
            Label62.Text = "kPa"
            Label61.Text = "Deg C"
            Label58.Text = "Meters"
            lblCp.Text = "Cp"
            Label35.Text = "Deg C"
            Label33.Text = "Deg C"
            Label74.Text = "kM3/Day"
            Label73.Text = "kM3/Day"
        End If
    End Sub
    ''' <summary>
    ''' Configures the shared frmTLP before showing it: two point types, this form as owner, and T46
    ''' as the textbox to receive the selection. The second point type is "PIN" when R311 is checked
    ''' and "MVS" otherwise. This form is disabled before frmTLP is shown.
    ''' </summary>
    Private Sub btnTLP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP.Click
        Try
            frmTLP.ptCount = 2
            If R311.Checked = True Then
                frmTLP.para(0) = "AIN"
                frmTLP.para(1) = "PIN"
            Else
                frmTLP.para(0) = "AIN"
                frmTLP.para(1) = "MVS"
            End If
            frmTLP.frm = Me
            frmTLP.txt = T46
            Me.Enabled = False
            frmTLP.Show()
        Catch Ex As Exception
            SystemErrorLog(Ex, Me.Name, "btnTLP_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same setup as btnTLP_Click, but always "AIN"/"MVS" and targeting T47.
    ''' </summary>
    Private Sub btnTLP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP1.Click
        Try
            frmTLP.ptCount = 2
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "MVS"
            frmTLP.frm = Me
            frmTLP.txt = T47
            Me.Enabled = False
            frmTLP.Show()
        Catch Ex As Exception
            SystemErrorLog(Ex, Me.Name, "btnTLP1_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same setup, targeting T48.
    ''' </summary>
    Private Sub btnTLP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP2.Click
        Try
            frmTLP.ptCount = 2
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "MVS"
            frmTLP.frm = Me
            frmTLP.txt = T48
            Me.Enabled = False
            frmTLP.Show()
        Catch Ex As Exception
            SystemErrorLog(Ex, Me.Name, "btnTLP2_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same setup, targeting T45.
    ''' </summary>
    Private Sub btnTLP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP3.Click
        Try
            frmTLP.ptCount = 2
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "MVS"
            frmTLP.frm = Me
            frmTLP.txt = T45
            Me.Enabled = False
            frmTLP.Show()
        Catch Ex As Exception
            SystemErrorLog(Ex, Me.Name, "btnTLP3_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps isUsUnit in step with R330 and relabels immediately, so the labels match the unit bit
    ''' that btnApply_Click writes into parameter 3.
    ''' </summary>
    Private Sub R330_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R330.CheckedChanged
        If R330.Checked = True Then
            isUsUnit = True
        Else
            isUsUnit = False
        End If
        unit()
    End Sub

    ''' <summary>
    ''' Recomputes the total whenever any of the twenty textboxes changes. Val never throws on bad
    ''' text: it reads the leading number and gives 0 otherwise, e.g. T23 "10", T24 "2.5x" and the
    ''' rest blank give 12.5.
    ''' </summary>
    Private Sub T23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T23.TextChanged, T24.TextChanged, T25.TextChanged, T26.TextChanged, T27.TextChanged, T28.TextChanged, T29.TextChanged, T30.TextChanged, T31.TextChanged, T32.TextChanged, T33.TextChanged, T34.TextChanged, T35.TextChanged, T36.TextChanged, T37.TextChanged, T38.TextChanged, T39.TextChanged, T40.TextChanged, T41.TextChanged, T42.TextChanged
        Try
            txtTotal.Text = Val(T23.Text) + Val(T24.Text) + Val(T25.Text) + Val(T26.Text) + Val(T27.Text) + Val(T28.Text) + Val(T29.Text) + Val(T30.Text) + Val(T31.Text) + Val(T32.Text) + Val(T33.Text) + Val(T34.Text) + Val(T35.Text) + Val(T36.Text) + Val(T37.Text) + Val(T38.Text) + Val(T39.Text) + Val(T40.Text) + Val(T41.Text) + Val(T42.Text)
        Catch Ex As Exception
            SystemErrorLog(Ex, Me.Name, "T23_TextChanged", Now)
        End Try
    End Sub

End Class
