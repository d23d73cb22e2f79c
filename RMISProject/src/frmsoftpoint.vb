' Shows up to twenty softpoint parameters for one point of a ROC device, labels them by logical
' number, and lets the user write edited values back. The shared fields are filled from outside
' before the form loads. Load sets the labels and the Apply right, then LoadPara copies para_val
' into textboxes whose names hold an index after the first character. Apply compares the textboxes
' with para_val. It sends a ROC opcode 181 write of the changed indices and then an opcode 167
' request through frmmain.R_ReqResp, and reloads the boxes from para_val.
Option Explicit On

Public Class frmsoftpoint

    ''' <summary>
    ''' Shared target of the form: dataset, point, logical number, parameter count and start index,
    ''' all passed unchanged to the ROC request builders.
    ''' </summary>
    Public Shared AODs As DataSet
    Public Shared AOPt As Integer
    Public Shared AOLogicNum As Integer
    Public Shared AOTotPara As Integer
    Public Shared AOStart As Integer


    Dim obj As New ROC

    ''' <summary>
    ''' Indexes 0 to 101 (102 slots); a slot number matches the digits after the first character of
    ''' a textbox name, so T5 shows para_val(5).
    ''' </summary>
    Public Shared para_val(101) As String

    ''' <summary>
    ''' Undoes what Load did to the main window title and the ischild flag.
    ''' </summary>
    Private Sub frmsoftpoint_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System"
        ischild = False
    End Sub

    ''' <summary>
    ''' Labels and the right check run before LoadPara; any exception, including one rethrown by
    ''' LoadPara, is logged and the form still opens.
    ''' </summary>
    Private Sub frmsoftpoint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            RMISMain.Text = "Remote Management Information System " & Node.Text
            ischild = True
            set_right()
            setLabel()

            Call LoadPara()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmsoftpoint_Load", Now)
        End Try
    End Sub

    Private Sub setLabel()
        ' Logical number 10 keeps Apply visible, while 12 and 16 hide it; any other value leaves
        ' the designer labels and Apply state untouched.
        If AOLogicNum = 10 Then
            'AI
            lbdata1.Text = "Err. Frq. #1"
            lbdata2.Text = "Err. Frq. #2"
            lbdata3.Text = "Err. Frq. #3"
            lbdata4.Text = "Err. Frq. #4"
            lbdata5.Text = "Err. Frq. #5"
            lbdata6.Text = "Err. Frq. #6"
            lbdata7.Text = "Err. Frq. #7"
            lbdata8.Text = "Err. Frq. #8"
            lbdata9.Text = "Err. Frq. #9"
            lbdata10.Text = "Err. Frq. #10"

            lbdata11.Text = "Mul. Fact. #1"
            lbdata12.Text = "Mul. Fact. #2"
            lbdata13.Text = "Mul. Fact. #3"
            lbdata14.Text = "Mul. Fact. #4"
            lbdata15.Text = "Mul. Fact. #5"
            lbdata16.Text = "Mul. Fact. #6"
            lbdata17.Text = "Mul. Fact. #7"
            lbdata18.Text = "Mul. Fact. #8"
            lbdata19.Text = "Mul. Fact. #9"
            lbdata20.Text = "Mul. Fact. #10"

            btnApply.Visible = True
        ElseIf AOLogicNum = 12 Then
            'DI

            lbdata1.Text = "Digital Input #1"
            lbdata2.Text = "Digital Input #2"
            lbdata3.Text = "Digital Input #3"
            lbdata4.Text = "Digital Input #4"
            lbdata5.Text = "Digital Input #5"
            lbdata6.Text = "Digital Input #6"
            lbdata7.Text = "Digital Input #7"
            lbdata8.Text = "Digital Input #8"
            lbdata9.Text = "Not Used #1"
            lbdata10.Text = "Not Used #2"

            lbdata11.Text = "Not Used #3"
            lbdata12.Text = "Not Used #4"
            lbdata13.Text = "Not Used #5"
            lbdata14.Text = "Not Used #6"
            lbdata15.Text = "Not Used #7"
            lbdata16.Text = "Not Used #8"
            lbdata17.Text = "Not Used #9"
            lbdata18.Text = "Not Used #10"
            lbdata19.Text = "Not Used #11"
            lbdata20.Text = "Not Used #12"
            btnApply.Visible = False
        ElseIf AOLogicNum = 16 Then
            'Calc Engine

            lbdata1.Text = "Static Press.(kg/cm2)"
            lbdata2.Text = "Atms. Press.(kg/cm2)"
            lbdata3.Text = "Base Press. (kg/cm2)"
            lbdata4.Text = "corr. Flowrate (SCMH)"
            lbdata5.Text = "Volume Accum. (SCM)"
            lbdata6.Text = "UnCorr. Flowrate(ACMH)"
            lbdata7.Text = "UnCorr. Vol. Accum.(M3)"
            lbdata8.Text = "Energy Rate (Kcal/hr)"
            lbdata9.Text = "Energy Accum.(Kcal)"
            lbdata10.Text = "Density (kg/m3)"

            lbdata11.Text = "Vol. Today(SCM)"
            lbdata12.Text = "Vol. Yest.(SCM)"
            lbdata13.Text = "unVol. Today(SCM)"
            lbdata14.Text = "unVol. Yest.(SCM)"
            lbdata15.Text = "Energy Today(Kcal)"
            lbdata16.Text = "Energy Yest.(Kcal)"
            lbdata17.Text = "Not Used #1"
            lbdata18.Text = "Not Used #2"
            lbdata19.Text = "Not Used #3"
            lbdata20.Text = "Not Used #4"
            btnApply.Visible = False
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            frmmain.Enabled = True
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Same size as para_val, so the comparison loops below index both arrays alike.
        Dim tem_val(101) As String
        Try
            UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            Dim cnt As Integer = 0

            Dim i As Integer
            Dim num_ctrl As Control
            Dim idx As New Integer
            Dim idx_cnt As New Integer
            Dim ReqStr As String
            Dim para_ind(101) As String
            Dim str As String = ""
            ' Mid from position 2 drops the first letter, so "T7" gives slot 7; a name whose
            ' remainder isn't numeric makes CInt throw, which the Catch logs.
            For Each num_ctrl In TableLayoutPanel1.Controls
                If TypeOf num_ctrl Is CommonControls.Textbox Then
                    idx = CInt(Mid(num_ctrl.Name, 2))
                    tem_val(idx) = num_ctrl.Text
                End If
            Next
            ' Each progress step of 20 wraps back to 0 first, so Value never goes past Maximum.
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' Slots without a textbox, or with an empty one (VB string comparison treats Nothing
            ' as ""), take the stored value, so they never count as changes.
            For i = 0 To para_val.Length - 1
                If tem_val(i) = Nothing Then
                    tem_val(i) = para_val(i)
                End If
            Next i

            ' Collects changed slot numbers in order, e.g. editing T3 and T8 gives
            ' para_ind(0)="3", para_ind(1)="8" and cnt=2; cnt and idx_cnt always end equal.
            For i = 0 To para_val.Length - 1
                If tem_val(i) <> para_val(i) Then
                    cnt = cnt + 1
                    para_ind(idx_cnt) = i
                    idx_cnt = idx_cnt + 1
                End If
            Next i

            ' With no change or no connection nothing is sent, and the cleanup after the Try still
            ' runs.
            If cnt <> 0 Then
                If common.connected Then
                    If MsgBox("Do you want to apply change?", vbYesNo) = vbYes Then
                        frmmain.trvNode.Enabled = False
                        Application.DoEvents()

                        ' The receive state in frmmain is reset before every request, here and
                        ' again before the second one.
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' The write request gets the changed-slot list, its count and the whole
                        ' value array.
                        ReqStr = obj.ROCOpcode181(AOPt, AOLogicNum, AODs, para_ind, cnt, tem_val)
                        common.LogGen(ReqStr, "Change Softpoint value Request")
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(ReqStr)

                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' Second request, logged as a read, built from the parameter count and
                        ' start index.
                        ReqStr = obj.ROCOpCode167(AOPt, AOLogicNum, AOTotPara, AOStart)
                        common.LogGen(ReqStr, "Get Softpoint value Request")
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(ReqStr)

                        ' The reload and confirmation happen only if common.connected is still
                        ' true after both exchanges.
                        If common.connected Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            Call LoadPara()
                            MsgBox("Changed")

                        End If
                    Else
                        ' Answering No puts the stored values back into the textboxes, discarding
                        ' the edits.
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        Call LoadPara()
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs after success or a caught error, so the progress bar, cursor and node tree are
        ' always restored.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills every panel textbox from para_val by its name index. For logical number 12, Val maps 0
    ''' (or text such as "0.0") to "Off" and anything else to "On"; other types show the raw string.
    ''' Errors are rethrown to the caller.
    ''' </summary>
    Sub LoadPara()
        Try
            Dim num_ctrl As Control
            Dim idx As New Integer
            For Each num_ctrl In TableLayoutPanel1.Controls
                If TypeOf num_ctrl Is CommonControls.Textbox Then
                    idx = CInt(Mid(num_ctrl.Name, 2))
                    If AOLogicNum = 12 Then
                        If Val(para_val(idx)) = 0 Then
                            num_ctrl.Text = "Off"
                        Else
                            num_ctrl.Text = "On"
                        End If
                    Else
                        num_ctrl.Text = para_val(idx)
                    End If

                End If
            Next
            ' T0 gets para_val(0) as raw text without the On/Off mapping, replacing whatever the
            ' loop wrote if T0 sits in the panel.
            T0.Text = para_val(0)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' When connected, frmmain.openMenu runs first and then LoadPara shows para_val; the node tree
    ''' stays disabled in between. With no connection the click does nothing.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If common.connected Then
            UseWaitCursor = True
            frmmain.trvNode.Enabled = False
            Application.DoEvents()
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            frmmain.openMenu()
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            LoadPara()
            Prg1.Value = Prg1.Maximum
            Prg1.Visible = False
            UseWaitCursor = False
            frmmain.trvNode.Enabled = True
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Key filter for T2 to T21: digits and backspace pass, a '.' or '-' passes only if the current
    ''' text has none yet, and any other key is replaced.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T9.KeyPress, T8.KeyPress
        Try
            Dim len As Integer
            Dim count_dec As Integer
            Dim count_bin As Integer
            Dim idx As Integer

            ' The counts come from the text before this key is applied, so a selected '.' being
            ' typed over still blocks a new one.
            Dim strs() As Char = sender.text
            len = sender.text.length
            count_dec = 0
            count_bin = 0
            For idx = 0 To len - 1
                If strs(idx) = "." Then
                    count_dec = count_dec + 1
                End If
            Next idx

            For idx = 0 To len - 1
                If strs(idx) = "-" Then
                    count_bin = count_bin + 1
                End If

            Next idx

            ' And binds tighter than Or, so this reads as (digit) Or backspace, code 8.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then
                'Accepted
            ElseIf e.KeyChar = "." Then
                If count_dec >= 1 Then
                    e.KeyChar = ""
                End If
            ElseIf e.KeyChar = "-" Then
                If count_bin >= 1 Then
                    e.KeyChar = ""
                End If
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub set_right()
        ' Apply stays enabled for admins or for users whose G_IOStatus grants right "01".
        If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then btnApply.Enabled = False
    End Sub

    Private Sub lbdata13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbdata13.Click

    End Sub


End Class
