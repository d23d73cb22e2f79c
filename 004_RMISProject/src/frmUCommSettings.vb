''' <summary>
''' Communication settings of a US unit (tree page "Communication Settings", SubTag 34). frmusBSAPMain.SelectData
''' reads the page's list before the form opens; each textbox Tn shows para_val(n), and Apply
''' writes the changed values back to the unit.
''' </summary>
Public Class frmUCommSettings

    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim obj As New BSAP
    Dim TimeOut As Boolean = False

    Private Sub frmUCommSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " & Node.Text
            ischild = True
            loadGC()
            Timer1.Interval = wait_time
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmUCommSettings_Load", Now)
        End Try
    End Sub

    Private Sub frmUCommSettings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub loadGC()
        para_val = frmusBSAPMain.para_val
        msd_val = frmusBSAPMain.msd_val
        For Each Tbox As Control In TableLayoutPanel1.Controls
            If TypeOf (Tbox) Is CommonControls.Textbox Then
                Tbox.Text = para_val(CInt(Mid(Tbox.Name, 2)))
            End If
        Next
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected Then
                Me.UseWaitCursor = True
                frmusBSAPMain.SelectData()
                loadGC()
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the values that differ from the ones read, at most five to a request, then reads the
    ''' page again.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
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
                    frmusBSAPMain.trvNode.Enabled = False
                    For i = 0 To changed_count - 1 Step 5
                        freq = Math.Min(5, changed_count - i)
                        Do While wait_for_milli_seconds(wait_time) = False
                        Loop
                        cmd = obj.Write_Mul_value(slaveaddress, changed_val, changed_msd, 0, i, i + freq, freq)
                        LogGen(cmd, "Change meter Value Request")
                        data = SendReceive(cmd)
                        LogGen(data, "Reply")
                    Next
                    frmusBSAPMain.SelectData()
                    If connected Then
                        loadGC()
                        MsgBox("Changed")
                    End If
                Else
                    loadGC()
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        Me.UseWaitCursor = False
        frmusBSAPMain.trvNode.Enabled = True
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
