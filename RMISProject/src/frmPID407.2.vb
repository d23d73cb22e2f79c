' On load, puts the node text in the main window title, applies rights, selects the first tab,
' sets ischild and loads parameters; closing restores the title and clears ischild.
Imports CommonLib.common
Imports CommonLib.clsdb
Imports CommonControls
Imports RMISProject.Paramater

Partial Public Class frmPID407
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds 102 entries (indices 0 to 101) and is shared by every instance of the form.
    ''' </summary>
    Public Shared para_val(101) As String

    Private Sub frmPID407_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System"
        ischild = False
    End Sub

    'initialize when form load
    Private Sub frmPID_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " & Node.Text


            set_right()
            TabControlEX1.SelectTab(0)
            ischild = True
            set_right()
            LoadPara()
        Catch ex As Exception
            ' Any failure is logged with the form name and time, and the remaining load steps are
            ' skipped.
            SystemErrorLog(ex, Me.Name, "frmPID_Load", Now)
        End Try

    End Sub

End Class
