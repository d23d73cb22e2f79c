''' <summary>
''' Gas components of a US stream (tree page "Gas Components", SubTag 33). frmusBSAPMain.SelectData
''' reads the page's values (List1) and on/off point (List2) before the form opens; BsapListPage
''' shows and writes them. Writing takes the GC right.
''' </summary>
Public Class frmUGasComponents

    Private Sub frmUGasComponents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            set_right()
            ShowPage(frmusBSAPMain, frmusBSAPMain.trvNode)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmUGasComponents_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' The tree shows this page under the GC right, as it does Compressibility Setup.
    ''' </summary>
    Private Sub set_right()
        If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    Private Sub B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then Exit Sub
        Choose(sender)
    End Sub
End Class
