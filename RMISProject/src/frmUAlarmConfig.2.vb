' Sets the main window's title to the selected node's text and raises ischild while this form is
' open, then restores the plain title and clears ischild when it closes.
Partial Public Class frmUAlarmConfig
    Inherits System.Windows.Forms.Form

    Private Sub frmUAlarmConfig_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub
    Private Sub frmUAlarmConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " & Node.Text
            ischild = True
            TabControlEX1.SelectTab(0)
            set_right()
            loadAlarm()
            loadBoolean()
            Timer1.Interval = CInt(wait_time)
        Catch ex As Exception
            ' An exception from any load step skips the remaining steps and is logged with this
            ' form's name.
            SystemErrorLog(ex, Me.Name, "frmUAlarmConfig_Load", Now)
        End Try
    End Sub

End Class
