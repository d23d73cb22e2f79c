' Jobs of the main window: login, password, users and rights, settings, special lists.
Public Class MainWindowTests

    <Fact>
    Public Sub LoginMakesAdminAndOpensTheMainWindowOnlyWithTheRightPassword()
        TestSupport.Reset()
        Using login As New frmLogin
            login.Show()
            login.txtUname.Text = "Admin"
            login.txtPassword.Text = "wrong"
            login.btnLogin.PerformClick()
            Assert.Equal({"Check Password"}, TestSupport.Messages)
            login.txtUname.Text = "Nobody"
            login.btnLogin.PerformClick()
            Assert.Equal("This user is not exist", TestSupport.Messages.Last)
            login.txtUname.Text = "Admin"
            login.txtPassword.Text = "Admin"
            login.btnLogin.PerformClick()
            Assert.True(Forms.RMISMain.Visible)
            Forms.RMISMain.Hide()
        End Using
    End Sub
End Class
