''' <summary>
''' Communication settings of a US unit (tree page "Communication Settings", SubTag 34).
''' frmusBSAPMain.SelectData reads the page's values (List1) and on/off point (List2) before the
''' form opens; BsapListPage shows and writes them.
''' </summary>
Public Class frmUCommSettings

    Private Sub frmUCommSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ShowPage(frmusBSAPMain, frmusBSAPMain.trvNode)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmUCommSettings_Load", Now)
        End Try
    End Sub

    Private Sub B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        Choose(sender)
    End Sub
End Class
