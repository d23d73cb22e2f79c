' Sets up and tears down the meter form: loading adds Node's text to the main window title, sets
' ischild, fetches unit rows into UnitDs, runs loadPara and loadBoolean, then sets the timer
' interval; closing restores the plain title and clears ischild.
Imports System.Threading
Imports System.Timers
Imports RMISConstant.Constants
Imports System.Management
Imports Microsoft.Win32

Partial Public Class frmUMeter
    Inherits System.Windows.Forms.Form

    Private Sub frmUMeter_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False

    End Sub
    Private Sub frmUMeter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " & Node.Text
            TabControlEX1.SelectTab(0)
            ischild = True
            set_right()
            'Get the Unit details
            UnitDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLBSAPUNITS, "", "")
            loadPara()
            loadBoolean()
            Timer1.Interval = CInt(wait_time)
        Catch ex As Exception
            ' A failure at any load step is logged here rather than raised, so the remaining steps
            ' after it are skipped.
            SystemErrorLog(ex, Name, "frmUMeter_Load", Now)
        End Try
    End Sub


End Class
