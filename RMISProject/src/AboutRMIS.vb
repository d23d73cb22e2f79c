''' <summary>
''' At load, uses the version label's own text as a format string for the major and minor version;
''' the button closes the form.
''' </summary>
Public Class AboutRMIS
    Private Sub AboutRMIS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lb_version.Text = String.Format(lb_version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Me.Close()
    End Sub
End Class
