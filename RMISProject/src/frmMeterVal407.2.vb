' Form that calls LoadPara on load, and on closing restores the main window's title, clears
' ischild, sets IsStop, runs pending messages with Application.DoEvents and then stops Timer1. Its
' three shared string arrays each hold 102 entries, indexed 0 to 101.
Partial Public Class frmMeterVal407
    Inherits System.Windows.Forms.Form

    Public Shared para_val_7(101) As String, para_val_10(101) As String, para_val_42(101) As String

    Private Sub frmMeterVal407_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
        IsStop = True
        Application.DoEvents()
        Timer1.Stop()

    End Sub


    Private Sub frmMeterVal407_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadPara()
    End Sub

End Class
