' Sets up the I/O selection window on load and undoes that on close: load sets ischild and appends
' this form's caption to the main window title, closing restores the title and clears ischild, and
' Timer1 raises TimeOut once.
Imports CommonLib.Common
Partial Public Class frmIOSelection
    Inherits System.Windows.Forms.Form

    Private Sub frmIOSelection_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmIOSelection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " + Me.Text
            Panel1.Enabled = True
            Panel33.Visible = False
            Me.UseWaitCursor = False
            set_right()

            LoadIO()
            LoadBoolean()
            ' A wait_time below 1 makes this assignment throw, and the Catch logs the error.
            Timer1.Interval = CInt(wait_time)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmConstants_Load", Now)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping on the first tick means each Start sets TimeOut only once.
        TimeOut = True
        Timer1.Stop()

    End Sub


End Class
