''' <summary>
''' What the BSAP pages of one list share (frmUCommSettings and frmUGasComponents in a US session,
''' frmBSAPSMS in frmBSAPMain). The session's SelectData reads the page's values and on/off points
''' before the page opens: textbox Tn in TableLayoutPanel1 shows para_val(n), button Bn in GroupBox1
''' the on or off text of bool_val(n). Apply writes the changed values; a button opens the on/off
''' choice that Ok writes. Each page's designer makes the controls declared here; its Load calls
''' ShowPage with the session.
''' </summary>
Public Class BsapListPage
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>The session window that read the page (frmBSAPMain or frmusBSAPMain) and its tree.</summary>
    Dim session As Object
    Dim tree As Control
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim msd_val_55(200) As String
    Dim bool_val(200) As String
    Dim logicalon(50) As String
    Dim logicaloff(50) As String
    Dim button As New CommonControls.Button
    Dim button_num As Integer
    Dim obj As New BSAP
    Dim TimeOut As Boolean = False
    Dim exchanging As Boolean = False

    Protected Sub ShowPage(ByVal session As Object, ByVal tree As Control)
        Me.session = session
        Me.tree = tree
        RMISMain.Text = "Remote Management Information System " & Node.Text
        ischild = True
        For Each Tbox As Control In TableLayoutPanel1.Controls
            If TypeOf (Tbox) Is CommonControls.Textbox Then AddHandler Tbox.KeyPress, AddressOf textbox_validation
        Next
        loadPara()
        loadBoolean()
        Timer1.Interval = wait_time
    End Sub

    ''' <summary>
    ''' The key filter of the sibling US pages: digits, backspace (code 8), one "." and one "-".
    ''' Any other key is dropped by setting KeyChar to Chr(0).
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If (e.KeyChar >= "0" And e.KeyChar <= "9") Or Asc(e.KeyChar) = 8 Then Exit Sub
            If (e.KeyChar = "." Or e.KeyChar = "-") And InStr(sender.Text, e.KeyChar) = 0 Then Exit Sub
            e.KeyChar = Chr(0)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub BsapListPage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub loadPara()
        para_val = session.para_val
        msd_val = session.msd_val
        For Each Tbox As Control In TableLayoutPanel1.Controls
            If TypeOf (Tbox) Is CommonControls.Textbox Then
                Tbox.Text = para_val(CInt(Mid(Tbox.Name, 2)))
            End If
        Next
    End Sub

    Private Sub loadBoolean()
        msd_val_55 = session.msd_val_55
        bool_val = session.bool_val
        logicalon = session.logicalOn
        logicaloff = session.logicalOff
        For Each btn As Control In GroupBox1.Controls
            If TypeOf (btn) Is CommonControls.Button Then
                If bool_val(CInt(Mid(btn.Name, 2))) = 1 Then
                    btn.Text = Trim(logicalon(CInt(Mid(btn.Name, 2))))
                Else
                    btn.Text = Trim(logicaloff(CInt(Mid(btn.Name, 2))))
                End If
            End If
        Next
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected Then
                Me.UseWaitCursor = True
                session.SelectData()
                loadPara()
                loadBoolean()
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes the values that differ from the ones read, at most five to a request, then reads the
    ''' page again.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try
            Dim changed_val(200), changed_msd(200) As String
            Dim changed_count, i, freq As Integer
            Dim cmd, data As String
            For Each ctrl As Control In TableLayoutPanel1.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    i = CInt(Mid(ctrl.Name, 2))
                    If ctrl.Text <> Trim(para_val(i)) Then
                        changed_val(changed_count) = ctrl.Text
                        changed_msd(changed_count) = msd_val(i)
                        changed_count += 1
                    End If
                End If
            Next ctrl
            If changed_count <> 0 And connected Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Me.UseWaitCursor = True
                    tree.Enabled = False
                    For i = 0 To changed_count - 1 Step 5
                        freq = Math.Min(5, changed_count - i)
                        Do While wait_for_milli_seconds(wait_time) = False
                        Loop
                        cmd = obj.Write_Mul_value(slaveaddress, changed_val, changed_msd, 0, i, i + freq, freq)
                        LogGen(cmd, "Change meter Value Request")
                        data = SendReceive(cmd)
                        LogGen(data, "Reply")
                    Next
                    session.SelectData()
                    If connected Then
                        loadPara()
                        MsgBox("Changed")
                    End If
                Else
                    loadPara()
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        Me.UseWaitCursor = False
        tree.Enabled = True
        exchanging = False
    End Sub

    ''' <summary>
    ''' Opens the on/off choice for a clicked point (the pages' B_Click); the rest of the form waits
    ''' until Ok or Cancel.
    ''' </summary>
    Protected Sub Choose(ByVal sender As Object)
        If connected Then
            button = sender
            button_num = CInt(Mid(button.Name, 2))
            Panel1.Enabled = False
            Panel8.Visible = True
            lblParameter.Text = button.Tag
            cmbValue.Items.Clear()
            cmbValue.Items.Add(Trim(logicalon(button_num)))
            cmbValue.Items.Add(Trim(logicaloff(button_num)))
            cmbValue.Text = button.Text
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel1.Enabled = True
        Panel8.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the chosen state (on 1, off 0), reads it back from the same address (up to four
    ''' tries) and shows it on the button. With no good reply the link is taken off-line.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim count As Integer
        Dim data As String
        If exchanging Then Exit Sub
        exchanging = True
        Try
            Me.UseWaitCursor = True
            data = obj.Write_value(slaveaddress, IIf(cmbValue.SelectedIndex = 0, "1", "0"), msd_val_55(button_num), 1)
            LogGen(data, "Write Value")
            data = SendReceive(data)
            LogGen(data, "Write Value Reply")
            For count = 0 To 3
                data = SendReceive(obj.get_by_address(slaveaddress, msd_val_55(button_num)))
                LogGen(data, "Reply Data")
                If session.Check_NeedPoll(data) Then
                    ' The US session keeps the polled reply in its own G_Response.
                    data = If(TypeOf session Is frmusBSAPMain, frmusBSAPMain.G_Response, G_Response)
                    session.UP_ACK_Routing()
                End If
                data = Replace(data, Chr(DLE) & Chr(DLE), Chr(DLE))
                If Len(data) > 18 Then
                    If session.MagnifyAddressResponse(data) = 1 Then
                        button.Text = Trim(logicalon(button_num))
                    Else
                        button.Text = Trim(logicaloff(button_num))
                    End If
                    Exit For
                End If
            Next
            If count > 3 Then
                MsgBox("Error occured in communication", MsgBoxStyle.OkOnly)
                connected = False
                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                If RMISMain.objComm.PortOpen Then
                    If modem Then
                        ' The modem needs its guard time after "+++" before "ath" hangs up.
                        RMISMain.objComm.Output = "+++"
                        Do Until wait_for_milli_seconds(1500)
                        Loop
                        RMISMain.objComm.Output = "ath" & vbCr
                    End If
                    RMISMain.objComm.PortOpen = False
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        End Try
        Panel1.Enabled = True
        Panel8.Visible = False
        Me.UseWaitCursor = False
        exchanging = False
    End Sub

    ''' <summary>
    ''' Sends one request and returns the reply: reading Input first drops stale bytes, then it
    ''' waits for the first bytes (or Timer1's timeout) and 250 ms more for the rest.
    ''' </summary>
    Private Function SendReceive(ByVal request As String) As String
        Dim data As String
        data = RMISMain.objComm.Input
        RMISMain.objComm.Output = request
        data = ""
        TimeOut = False
        Timer1.Start()
        Do While Len(data) <= 0 And TimeOut = False
            Application.DoEvents()
            data = RMISMain.objComm.Input
        Loop
        Do While wait_for_milli_seconds(250) = False
        Loop
        data &= RMISMain.objComm.Input
        Timer1.Stop()
        Return data
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub
End Class
