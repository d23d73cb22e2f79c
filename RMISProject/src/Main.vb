''' <summary>
''' Windows Forms form whose Handles clauses attach its handlers to the form's Load event and
''' Treeview1's AfterSelect event.
''' </summary>
Public Class Main

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Treeview1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Treeview1.AfterSelect

    End Sub
End Class
