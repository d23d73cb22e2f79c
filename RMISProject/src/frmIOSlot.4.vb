' Disables Apply for non-admins lacking IO right "01", and raises a one-shot timeout flag when
' Timer1 ticks.
Imports System.Drawing.Printing


Partial Public Class frmIOSlot
    Inherits System.Windows.Forms.Form

    Private Sub set_right()
        If Not common.G_IsAdmin And common.Check_Right(common.G_IOStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        ' Stopping here makes each Start yield only a single tick.
        Timer1.Stop()
    End Sub

End Class
