''' <summary>
''' Loading the form starts a timer whose ticks repeatedly call GetData.
''' </summary>
Public Class frmCalib

    Private Sub frmCalib_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping first and restarting after GetData makes each interval count from when GetData
        ' returns.
        Timer1.Stop()
        GetData()
        Timer1.Start()
    End Sub

    Private Sub GetData()

    End Sub
End Class
