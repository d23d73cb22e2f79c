''' <summary>
''' SMS configuration (tree page "SMS config", shown when IsSMS; SubTag 38). frmBSAPMain.SelectData
''' reads the values (List3, reference 3) and the on/off points (List4, reference 4) before the
''' form opens; BsapListPage shows and writes them.
''' </summary>
Public Class frmBSAPSMS

    Private Sub frmBSAPSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ShowPage(frmBSAPMain, frmBSAPMain.trvNode)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmBSAPSMS_Load", Now)
        End Try
    End Sub

    Private Sub B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click, B2.Click
        Choose(sender)
    End Sub
End Class
