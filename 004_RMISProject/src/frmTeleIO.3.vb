Imports CommonControls
Imports CommonLib.DBConnection

Partial Public Class frmTeleIO
    Inherits System.Windows.Forms.Form

    Sub UP_ACK_Routing()
        Try
            Dim return_packet As String
            return_packet = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(return_packet, "Up Ack Request", )
            RMISMain.objComm.Output = return_packet
            Dim Response As String = ""
            Do
            Loop While Not Timer.wait_for_milli_seconds(wait_time)
            ' Input is read once, after the wait, so only what has arrived by then is logged.
            Response = RMISMain.objComm.Input
            LogGen(Response, "Up Ack Response", )
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub set_right()
        ' And does not short-circuit, so Check_Right runs even for admins; only non-admins without
        ' right "01" lose Apply.
        If Not G_IsAdmin And common.Check_Right(G_IOStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        ' Stopping on the first tick makes each start a one-shot timeout.
        Timer1.Stop()

    End Sub


End Class
