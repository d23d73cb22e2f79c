' Shows and edits the parameter values of one point on the remote unit. The caller fills the
' shared fields AODs, AOPt, AOLogicNum, AOTotPara, AOStart and para_val before the form loads.
' Load labels the rows by AOLogicNum, applies the user's right to Apply, and copies para_val into
' the textboxes, where textbox Tn shows para_val(n). Apply sends the changed indexes with opcode
' 181 and then a read with opcode 167, both through frmmain.R_ReqResp, before reloading. Update
' calls frmmain.openMenu and reloads.
Imports CommonLib.Comman
Imports CommonLib.Message
Imports CommonLib.DataComm
Public Class frmsoftpoint407
    ''' <summary>
    ''' Passed unchanged to ROCOpcode181 together with AOPt and AOLogicNum when the write request is
    ''' built.
    ''' </summary>
    Public Shared AODs As DataSet
    Public Shared AOPt As Integer
    ''' <summary>
    ''' Chooses the label set in setLabel (10, 12 or 16) and the On/Off display in LoadPara (12); is
    ''' also sent with both requests.
    ''' </summary>
    Public Shared AOLogicNum As Integer
    ''' <summary>
    ''' AOTotPara and AOStart are used only to build the opcode 167 read request after a write.
    ''' </summary>
    Public Shared AOTotPara As Integer
    Public Shared AOStart As Integer

    Dim obj As New ROC

    ''' <summary>
    ''' Undoes what Load set: the main caption loses the node name and ischild goes back to False.
    ''' </summary>
    Private Sub frmsoftpoint_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System"
        ischild = False
    End Sub

    ''' <summary>
    ''' Values indexed 0 to 101; Apply compares the textboxes against these and sends only the
    ''' indexes that differ.
    ''' </summary>
    Public Shared para_val(101) As String
    ''' <summary>
    ''' LoadPara rethrows its errors, so a failure while filling the textboxes is logged here.
    ''' </summary>
    Private Sub frmsoftpoint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " & Node.Text
            setLabel()
            ischild = True
            set_right()
            LoadPara()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmsoftpoint_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Only AOLogicNum 10 leaves Apply visible; 12 and 16 hide it, and any other value keeps the
    ''' designer labels and the designer state of Apply.
    ''' </summary>
    Private Sub setLabel()
        If AOLogicNum = 10 Then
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

    ''' <summary>
    ''' Re-enables frmmain before closing.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            frmmain.Enabled = True
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
    End Sub


    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Same size as para_val so the two arrays can be compared index by index.
        Dim response(101) As String
        Try
            UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            Dim FieldCount, i, j As Integer
            Dim c As Control
            Dim tmp, ReqMsg As String
            Dim change(101) As String

            FieldCount = 0
            tmp = ""
            For Each c In TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    ' Drops the first character of the name and converts the rest implicitly, so
                    ' "T7" gives 7; a non-numeric remainder throws and ends up in the log.
                    i = Mid(c.Name, 2)
                    response(i) = c.Text
                End If
            Next

            ' Wraps the bar to 0 before adding 20 so Value never goes past Maximum, which would
            ' throw; with Maximum 100 and Value 80, 80+20 reaches 100, so the bar restarts at 0
            ' and then shows 20.
            If (Prg1.Value + 20) >= Prg1.Maximum Then
                Prg1.Value = 0
            End If

            Prg1.Value = Prg1.Value + 20

            ' Indexes with no textbox stay Nothing and take the stored value here, so they never
            ' count as changes.
            For i = 0 To para_val.Length - 1
                If response(i) = Nothing Then
                    response(i) = para_val(i)
                End If
            Next

            ' Collects changed indexes in ascending order, and FieldCount ends equal to j; if only
            ' T3 and T7 were edited, change(0) is "3", change(1) is "7" and FieldCount is 2.
            For i = 0 To para_val.Length - 1
                If response(i) <> para_val(i) Then
                    FieldCount += 1
                    change(j) = i
                    j += 1

                End If
            Next

            ' With no changes or no connection, nothing is sent and only the cleanup after the Try
            ' block runs.
            If FieldCount <> 0 Then
                If connected Then
                    If (MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes) Then
                        frmmain.trvNode.Enabled = False
                        Application.DoEvents()
                        ' The receive state on frmmain is reset before each request is sent.
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False

                        If (Prg1.Value + 20) >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If

                        Prg1.Value = Prg1.Value + 20

                        ReqMsg = obj.ROCOpcode181(AOPt, AOLogicNum, AODs, change, FieldCount, response)
                        LogGen(ReqMsg, "Change Softpoint value Request")

                        If (Prg1.Value + 20) >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If

                        Prg1.Value = Prg1.Value + 20

                        frmmain.R_ReqResp(ReqMsg)
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False

                        If (Prg1.Value + 20) >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If

                        Prg1.Value = Prg1.Value + 20

                        ' Reads the parameters back after the write, using the same point and
                        ' logic number.
                        ReqMsg = obj.ROCOpCode167(AOPt, AOLogicNum, AOTotPara, AOStart)
                        LogGen(ReqMsg, "Get Softpoint value Request")

                        If (Prg1.Value + 20) >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If

                        Prg1.Value = Prg1.Value + 20

                        frmmain.R_ReqResp(ReqMsg)

                        ' LoadPara and the confirmation run only if connected is still set after
                        ' both exchanges.
                        If connected Then
                            If (Prg1.Value + 20) >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If

                            Prg1.Value = Prg1.Value + 20

                            LoadPara()
                            MsgBox("Changed")
                        End If
                    Else

                        ' Declining the prompt puts the stored values back into the textboxes and
                        ' discards the edits.
                        If (Prg1.Value + 20) >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If

                        Prg1.Value = Prg1.Value + 20

                        LoadPara()
                    End If
                End If
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try

        ' Runs whether or not an exception was caught, so the cursor, progress bar and node tree
        ' are always restored.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Has no error handling of its own and passes any exception to its caller.
    ''' </summary>
    Public Sub LoadPara()
        Try
            Dim c As Control
            For Each c In TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    Dim i As Integer
                    i = Mid(c.Name, 2)
                    If AOLogicNum = 12 Then
                        ' Val of an empty or non-numeric string is 0, so those values show "Off";
                        ' any non-zero number shows "On".
                        If Val(para_val(i)) = 0 Then
                            c.Text = "Off"
                        Else
                            c.Text = "On"
                        End If
                    Else
                        c.Text = para_val(i)
                    End If
                End If
            Next
            ' T0 is set directly, so it is filled even when it does not sit inside
            ' TableLayoutPanel1.
            T0.Text = para_val(0)
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing when not connected. There is no Try block here, so an exception from openMenu
    ''' or LoadPara leaves the wait cursor on and the tree disabled.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If (connected) Then
            UseWaitCursor = True
            frmmain.trvNode.Enabled = False
            Application.DoEvents()
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            frmmain.openMenu()

            If (Prg1.Value + 20) >= Prg1.Maximum Then
                Prg1.Value = 0
            End If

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
    ''' Accepts digits and backspace (code 8), at most one "." and at most one "-" anywhere in the
    ''' text, and discards every other key by clearing KeyChar. For example, typing "." into "1.5"
    ''' is refused. T0 and T1 are not covered.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T2.KeyPress, T3.KeyPress, T4.KeyPress, _
     T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, _
     T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress
        Dim counter, position, minplace, dotplace As Integer
        Try
            Dim ch() As Char = sender.text
            counter = sender.text.length()
            dotplace = 0
            minplace = 0
            For position = 0 To counter - 1
                If ch(position) = "." Then
                    dotplace = dotplace + 1
                End If
            Next
            For position = 0 To counter - 1
                If ch(position) = "-" Then
                    minplace = minplace + 1
                End If
            Next
            ' And binds tighter than Or, so this reads as (a digit) Or (backspace).
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString()) = 8 Then
                Exit Sub
            ElseIf e.KeyChar = "." Then
                If dotplace >= 1 Then
                    e.KeyChar = Nothing
                End If
            ElseIf e.KeyChar = "-" Then
                If minplace >= 1 Then
                    e.KeyChar = Nothing
                End If
            Else
                e.KeyChar = Nothing
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Apply stays enabled for an administrator or when Check_Right grants "01" on G_IOStatus;
    ''' otherwise it is disabled.
    ''' </summary>
    Private Sub set_right()
        If (Not (G_IsAdmin) And Check_Right(G_IOStatus, "01") = False) Then
            btnApply.Enabled = False
        End If
    End Sub

End Class
