' Jobs of the main window: licence, login, password, users and rights, settings, log, special lists, help.
Public Class MainWindowTests

    <Fact>
    Public Sub LoginMakesAdminAndOpensTheMainWindowOnlyWithTheRightPassword()
        ' Reset clears the messages, so the first assertion can expect exactly one.
        TestSupport.Reset()
        Using login As New frmLogin
            login.Show()
            login.txtUname.Text = "Admin"
            login.txtPassword.Text = "wrong"
            login.btnLogin.PerformClick()
            Assert.Equal({"Check Password"}, TestSupport.Messages)
            ' An unknown user name gets a different message from a wrong password. Messages
            ' accumulate, so only the last one is checked.
            login.txtUname.Text = "Nobody"
            login.btnLogin.PerformClick()
            Assert.Equal("This user is not exist", TestSupport.Messages.Last)
            login.txtUname.Text = "Admin"
            login.txtPassword.Text = "Admin"
            login.btnLogin.PerformClick()
            ' Only the correct name and password open the main window. It is hidden again so later
            ' tests start without it showing.
            Assert.True(Forms.RMISMain.Visible)
            Forms.RMISMain.Hide()
        End Using
    End Sub

    ''' <summary>Logs in through the program's login form into a freshly loaded main window, as a new start does.</summary>
    Private Shared Sub LogIn(ByVal user As String, ByVal password As String)
        ' Both default instances are set to Nothing so the next reference creates new forms. Each
        ' login then loads a fresh main window whose menus follow this user's rights.
        Forms.RMISMain = Nothing
        Forms.frmLogin = Nothing
        ' The admin flag is cleared so rights left from an earlier admin login do not carry over.
        common.G_IsAdmin = False
        Forms.frmLogin.Show()
        Forms.frmLogin.txtUname.Text = user
        Forms.frmLogin.txtPassword.Text = password
        Forms.frmLogin.btnLogin.PerformClick()
        Assert.True(Forms.RMISMain.Visible)
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub LicenceStaysUnlicensedCreateWritesTheRequestSendMailsItAndSelectRefusesAWrongKey()
        TestSupport.Reset()
        ' A GUID in the file name keeps each run's request file apart from any other.
        Dim request As String = IO.Path.Combine(IO.Path.GetTempPath(), "rmis-" & Guid.NewGuid().ToString("N") & ".aap")
        Dim mail As String = IO.Path.Combine(Application.StartupPath, "Mail")
        ' The Mail folder is emptied so the one file found after Send is this test's mail.
        If IO.Directory.Exists(mail) Then IO.Directory.Delete(mail, True)
        Using lic As New frmLicence
            lic.Show()
            ' The licence form starts disabled and enables itself later. The message loop is
            ' pumped for up to 8 seconds until it does.
            Assert.True(PumpUntil(Function() lic.Enabled, 8000))
            lic.txtName.Text = "Acme Gas" : lic.txtBranch.Text = "North" : lic.txtAddress.Text = "1 Road"
            lic.txtPerson.Text = "Ann" : lic.txtContactNum.Text = "12345" : lic.txtMail.Text = "ann@example.com"
            ' The save dialog is pre-answered with the request path, so Create writes there
            ' without user input.
            TestSupport.AnswerFileDialog(lic.SaveFileDialog1, request)
            lic.BtnCreate.PerformClick()
            Assert.Contains("License file is generated sucessfully", TestSupport.Messages)
            Assert.True(New IO.FileInfo(request).Length > 0)
            ' The request is recorded in tLicenseStore with its file path and no key yet, which is
            ' the unlicensed state.
            Assert.Equal(request, Scalar("SELECT filePath FROM tLicenseStore WHERE CompanyName = 'Acme Gas' AND licKey = ''"))

            lic.btnSend.PerformClick()
            ' Single fails unless Send wrote exactly one mail file.
            Dim sent As String = IO.File.ReadAllText(IO.Directory.GetFiles(mail).Single())
            Assert.Contains("Request for License", sent)
            Assert.Contains(IO.Path.GetFileName(request), sent)

            ' The request is no key for this machine: Select refuses it and Register stays off.
            Dim key As String = IO.Path.ChangeExtension(request, ".key")
            ' A copy of the request with a .key extension gives Select a file that is not a valid
            ' key for this machine.
            IO.File.Copy(request, key)
            TestSupport.AnswerFileDialog(lic.OpenFileDialog1, key)
            lic.BtnSelect.PerformClick()
            Assert.Contains("Invalid License file", TestSupport.Messages.Last)
            Assert.False(lic.BtnReg.Enabled)
            ' Both files are removed so the temp folder is left as it was found.
            IO.File.Delete(key)
            IO.File.Delete(request)
        End Using
        ' The request row does not pass the check at the next start.
        Using lic As New frmLicence
            lic.Show()
            ' A second licence form, loaded over the unlicensed request row, must still finish
            ' loading and enable itself.
            Assert.True(PumpUntil(Function() lic.Enabled, 8000))
            Assert.True(lic.Visible)
            Assert.DoesNotContain("Remote database server is not found", TestSupport.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ChangePasswordChecksTheOldAndTheRepeatedPasswordThenLoginTakesTheNewOne()
        TestSupport.Reset()
        ' A fresh login form is created, so its Change button opens a new change-password form.
        Forms.frmLogin = Nothing
        Forms.frmLogin.Show()
        Forms.frmLogin.btnChange.PerformClick()
        Dim change = Forms.frmChangePassword
        Assert.True(change.Visible)
        ' The old password is wrong and the repeat does not match. Only the old-password message
        ' appears, so the old password is checked first.
        change.txtUName.Text = "Admin" : change.txtOPassword.Text = "bad"
        change.txtNPassword.Text = "new1" : change.txtCPassword.Text = "new2"
        change.btnChange.PerformClick()
        change.txtOPassword.Text = "Admin"
        ' With the right old password, the mismatched repeat is reported next.
        change.btnChange.PerformClick()
        change.txtCPassword.Text = "new1"
        change.btnChange.PerformClick()
        Assert.Equal({"Check old password", "Check Password", "Password changed"}, TestSupport.Messages)
        ' Once the change succeeds, the login form is visible again.
        Assert.True(Forms.frmLogin.Visible)
        ' Logging in with new1 proves the new password was saved.
        LogIn("Admin", "new1")
    End Sub

    ''' <summary>
    ''' The password is always the name followed by "1". Each root listed in rights is checked
    ''' together with its first child.
    ''' </summary>
    Private Shared Sub AddUser(ByVal form As frmUser, ByVal name As String, ParamArray rights() As String)
        form.btnAdd.PerformClick()
        form.txtFName.Text = name : form.txtLname.Text = "Tester" : form.txtUname.Text = name
        form.txtPassword.Text = name & "1" : form.txtRPassword.Text = name & "1"
        For Each root As TreeNode In form.Treeview1.Nodes
            If rights.Contains(root.Text) Then
                root.Checked = True
                root.Nodes(0).Checked = True
            End If
        Next
        form.btnSave.PerformClick()
    End Sub

    Private Shared Sub SelectUser(ByVal form As frmUser, ByVal firstName As String)
        ' A user is found by the text in column 2 of the search list. First throws if no row
        ' matches.
        form.lsvSearch.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(2).Text = firstName).Selected = True
    End Sub

    <Fact>
    Public Sub UserMasterKeepsUsersAndRightsAndTheRightsSwitchTheMenus()
        TestSupport.Reset()
        LogIn("Admin", "Admin")
        Dim users = Forms.frmUser
        users.Show()
        AddUser(users, "clerk", "Node", "User")
        ' Each checked group gets its own tUserRight row under its RightId, carrying a Rights
        ' text.
        Assert.Equal("1000", Scalar("SELECT Rights FROM tUserRight r JOIN tUser u ON u.UserId = r.UserId WHERE UserName = 'clerk' AND RightId = 1"))
        Assert.Equal("100", Scalar("SELECT Rights FROM tUserRight r JOIN tUser u ON u.UserId = r.UserId WHERE UserName = 'clerk' AND RightId = 2"))
        SelectUser(users, "clerk")
        users.btnModify.PerformClick()
        ' Modify reloads the saved rights into the tree, so the first group's first child is
        ' ticked again.
        Assert.True(users.Treeview1.Nodes(0).Nodes(0).Checked)
        users.txtLname.Text = "Counter"
        users.btnSave.PerformClick()
        AddUser(users, "dan")
        SelectUser(users, "dan")
        users.btnDelete.PerformClick()
        Assert.Equal({"User Inserted", "User Updated", "User Inserted", "Are you sure you want to delete user?"}, TestSupport.Messages)
        Assert.Equal("Counter", Scalar("SELECT LastName FROM tUser WHERE UserName = 'clerk'"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM tUserRight WHERE UserId NOT IN (SELECT UserId FROM tUser)"))
        Assert.Equal(4, users.lsvSearch.Columns.Count)
        ' A right group added after the user was saved (no row of the user's for it) still lets Modify open the user.
        Scalar("DELETE FROM tUserRight WHERE RightId = 17 AND UserId = (SELECT UserId FROM tUser WHERE UserName = 'clerk'); SELECT 0")
        SelectUser(users, "clerk")
        users.btnModify.PerformClick()
        ' A visible Panel1 shows that Modify opened the user despite the missing rights row.
        Assert.True(users.Panel1.Visible)
        users.Close()

        ' A clerk with New and Add adds a user without rights: the clerk's own rights stay.
        LogIn("clerk", "clerk1")
        Assert.True(Forms.RMISMain.NewToolStripMenuItem.Enabled)
        users = Forms.frmUser
        users.Show()
        ' The clerk holds only the first child of each checked group, so Modify stays disabled.
        Assert.False(users.btnModify.Enabled)
        AddUser(users, "op")
        users.Close()
        ' Adding a user without rights must not change the logged-in clerk's own menus.
        Assert.True(Forms.RMISMain.NewToolStripMenuItem.Enabled)
        Assert.True(Forms.RMISMain.UserMasterToolStripMenuItem.Enabled)

        LogIn("op", "op1")
        ' A user saved with no rights gets New, its toolbar button and User Master all disabled.
        Assert.False(Forms.RMISMain.NewToolStripMenuItem.Enabled)
        Assert.False(Forms.RMISMain.NewToolStripButton.Enabled)
        Assert.False(Forms.RMISMain.UserMasterToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub CommonSettingsRewriteThePrecisionAndKeepTheHiddenFlags()
        TestSupport.Reset()
        Dim settings = Forms.frmCommonSettings
        settings.Show()
        settings.cmbPrecision.Text = "2"
        settings.btnOk.PerformClick()
        ' The new precision takes effect in common.Precision at once, without a restart.
        Assert.Equal(2, common.Precision)
        Assert.True(common.IsSpecLSt)
        ' tlog_gen keeps log_gen, prec and specLst together. Only prec changes; the two flags the
        ' form does not show stay 1.
        Assert.Equal("1 2 1", Scalar("SELECT log_gen || ' ' || prec || ' ' || specLst FROM tlog_gen"))
    End Sub

    <Fact>
    Public Sub LogFileMenuShowsTheConnectionLogInTheMainWindow()
        TestSupport.Reset()
        LogIn("Admin", "Admin")
        Forms.RMISMain.Show()
        Forms.RMISMain.HistoryToolStripMenuItem1.PerformClick()
        Dim log = Forms.frmConnLogViw
        Assert.True(log.Visible AndAlso log.IsMdiChild)
        ' The grid is bound to the same DataTable as common.DTconnlog, so lines logged later
        ' appear without rebinding.
        Assert.Same(common.DTconnlog, log.Datagr.DataSource)
        ' Opened on the empty log, the view shows the lines a Search Node writes after.
        SetPort(1, "127.0.0.1:" & FreePort())
        SetPort(2, "127.0.0.1:" & FreePort())
        Forms.RMISMain.DirectConnectToolStripMenuItem.PerformClick()
        ' The message loop is pumped for up to 30 seconds until the connection dialog closes.
        Assert.True(PumpUntil(Function() Not Application.OpenForms.OfType(Of DilConnection).Any(), 30000))
        ' The failure line, logged after the view opened, is in the view's grid.
        Assert.Contains("Fail to open COM:1", CStr(log.Datagr(1, 0)))
        log.Close()
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub SpecialParametersAreAddedModifiedAndNamedOnlyOnce()
        TestSupport.Reset()
        Dim para = Forms.frmSpecPara
        para.Show()
        ' "Pressure" is entered twice, so the second save is refused as a duplicate name.
        For Each name As String In {"Flow", "Pressure", "Pressure"}
            para.btnAdd.PerformClick()
            para.txtPara.Text = name
            para.btnSave.PerformClick()
        Next
        ' Cancel leaves the entry state the refused save left behind.
        para.btnCancel.PerformClick()
        ' Item 1 is "Pressure", the second one saved, and it is renamed through Modify.
        para.lsvSearch.Items(1).Selected = True
        para.btnModify.PerformClick()
        para.txtPara.Text = "Line Pressure"
        para.btnSave.PerformClick()
        Assert.Equal({"Parameter is inserted", "Parameter is inserted", "This name is already exist", "Parameter is updated"}, TestSupport.Messages)
        Assert.Equal("Flow,Line Pressure", Scalar("SELECT group_concat(Para_Name) FROM tSpecialParameter"))
        para.Close()
        ' A statement the database refuses (a number already taken) reports -1, not 0 rows;
        ' the same Connection still reads afterwards.
        Dim con As New Connection
        ' A refused statement returns -1, so a failure can be told apart from a statement that
        ' touched no rows.
        Assert.Equal(-1, con.ExecuteCommand("insert into tSpecialParameter (Para_Num, Para_Name, is_deleted) values (1, 'Volume', 0)"))
        Dim rd = con.ExecuteReader("SELECT group_concat(Para_Name) FROM tSpecialParameter")
        ' The same Connection still opens a reader after the failed command.
        Assert.True(rd IsNot Nothing AndAlso rd.Read())
        Assert.Equal("Flow,Line Pressure", rd.GetString(0))
        rd.Close()
    End Sub

    <Fact>
    Public Sub ListEntryStopsAddingAtTheMaximumAndRefusesATakenNumber()
        TestSupport.Reset()
        Dim lists = Forms.frmList
        lists.Show()
        ' Number 2 is entered twice, so only five distinct lists, 1 to 5, are saved.
        For Each number As Integer In {1, 2, 2, 3, 4, 5}
            lists.btnAdd.PerformClick()
            lists.txtListNumber.Text = CStr(number)
            lists.txtListName.Text = "List " & number
            lists.btnSave.PerformClick()
            ' Cancel after every save resets the form whether or not the save succeeded.
            lists.btnCancel.PerformClick()
        Next
        Assert.Equal("This list number is already exist", TestSupport.Messages(2))
        Assert.Equal(5L, Scalar("SELECT COUNT(*) FROM tSpecialList"))
        ' With five lists saved, Add is disabled.
        Assert.False(lists.btnAdd.Enabled)
        lists.Close()
    End Sub

    <Fact>
    Public Sub ListwiseParametersAreSavedForTheChosenList()
        TestSupport.Reset()
        Scalar("INSERT INTO tSpecialParameter (Para_Name, is_deleted) VALUES ('Flow', 0), ('Pressure', 0), ('Volume', 0);" &
               "INSERT INTO tSpecialList (ListNum, ListName, IsEnable) VALUES (7, 'Seven', 1), (8, 'Eight', 1)")
        Dim lp = Forms.frmListPara
        lp.Show()
        ' Index 1 of the combo is list 8, whose name the label shows.
        lp.cmblistnum.SelectedIndex = 1
        Assert.Equal("Eight", lp.lblListName.Text)
        ' "Volume" and then "Flow" are moved to the list's side. After a reload they are listed in
        ' that order.
        lp.lsvFrom.Items(2).Selected = True
        lp.btnAdd.PerformClick()
        lp.lsvFrom.Items(0).Selected = True
        lp.btnAdd.PerformClick()
        lp.btnSave.PerformClick()
        Assert.Equal({"Saved"}, TestSupport.Messages)
        ' Switching lists and back reloads both sides from the database, showing what was saved.
        lp.cmblistnum.SelectedIndex = 0
        lp.cmblistnum.SelectedIndex = 1
        Assert.Equal({"Volume", "Flow"}, lp.lsvTo.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text))
        Assert.Equal({"Pressure"}, lp.lsvFrom.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text))
        lp.Close()
        ' A saved row changed in its table is written back through the update query given.
        Dim saved As DataTable = DAL.MakeSelectQuery("tSpecialListParameter", "ParaNum = 3", "").Tables(0)
        ' Only the in-memory row changes here. The update below is what writes it to the database.
        saved.Rows(0)("ListNum") = 7
        Dim row As New tSpecialListParameter
        ' The row is written through the given query, with its @ parameters filled from the row's
        ' FieldName list. One updated row is returned.
        Assert.Equal(1, New Connection().ExecuteDataTableUpdate(saved, row.FieldName, row.ToArray, "Update tSpecialListParameter set ParaNum = @ParaNum, ListNum = @ListNum where ParaNum = 3"))
        Assert.Equal(7L, Scalar("SELECT ListNum FROM tSpecialListParameter WHERE ParaNum = 3"))
    End Sub

    <Fact>
    Public Sub HelpOpensTheDocumentsBesideTheProgramAndAboutShowsTheVersion()
        TestSupport.Reset()
        LogIn("Admin", "Admin")
        ' The build puts the documents beside the program; a test host starts elsewhere.
        For Each name As String In {"RMISFBHelp.doc", "RMISHelp.doc"}
            ' The documents are copied next to Application.StartupPath, overwriting older copies,
            ' because the test host starts in a different folder.
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), IO.Path.Combine(Application.StartupPath, name), True)
        Next
        Forms.RMISMain.FlobossHelpToolStripMenuItem.PerformClick()
        Forms.RMISMain.HelpToolStripButton.PerformClick()
        Dim doc As String = IO.Path.Combine(Application.StartupPath, "RMISHelp.doc")
        Forms.RMISMain.BristolHelpToolStripMenuItem.PerformClick()
        ' With RMISHelp.doc moved away, the Bristol help menu raises a COMException to the caller.
        IO.File.Move(doc, doc & ".away")
        Try
            Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() Forms.RMISMain.BristolHelpToolStripMenuItem.PerformClick())
        Finally
            ' The document is moved back in Finally, so later runs still find it.
            IO.File.Move(doc & ".away", doc)
        End Try
        Dim about = Forms.AboutRMIS
        about.Show()
        Assert.Equal("Version 11.3", about.lb_version.Text)
        Assert.NotNull(about.PictureBox1.Image)
        about.btnStop.PerformClick()
    End Sub
End Class
