Imports Xunit
Imports RMISConstant

' Rules of the three libraries that the forms rest on.
Public Class ConstantsAndControlsTests

    ''' <summary>
    ''' OPMODE gives one mode several names. A form opened with one name and tested against another
    ''' only works because each pair shares a value.
    ''' </summary>
    <Fact>
    Public Sub FormsOpenedInOneModeNameTestTheSameModeUnderAnother()
        ' RMISMain opens frmNodeConfiguration with NEW_MODE and the form tests OP_NEW; the node
        ' directory opens it with MODIFY_ENTRY and the form tests OP_EDIT.
        Assert.Equal(OPMODE.OP_NEW, OPMODE.NEW_MODE)
        Assert.Equal(OPMODE.OP_EDIT, OPMODE.MODIFY_ENTRY)
        ' The new and edit modes must still be distinct values, or a form could not tell an
        ' opening for a new entry from one for editing.
        Assert.NotEqual(OPMODE.OP_NEW, OPMODE.OP_EDIT)
        ' A mode never assigned is ADD, the new-entry mode of every form.
        Dim unset As OPMODE
        ' A declared but unassigned enum variable holds zero, so both InsertMode and ADDNEW must
        ' be the zero member of OPMODE.
        Assert.Equal(OPMODE.InsertMode, unset)
        Assert.Equal(OPMODE.ADDNEW, unset)
        Assert.Equal(OPMODE.EDIT, OPMODE.UPDATE)
    End Sub

    ''' <summary>
    ''' The handler of TabControlEX's SelectedIndexChanging can veto a page change through e.Cancel.
    ''' </summary>
    <Fact>
    Public Sub TabControlKeepsThePageWhenTheChangeIsCancelled()
        ' TestTabs only exposes the protected OnSelectedIndexChanging, so the test can request a
        ' change without a real click.
        Dim tabs As New TestTabs()
        tabs.TabPages.Add(New TabPage("one"))
        tabs.TabPages.Add(New TabPage("two"))
        tabs.SelectedIndex = 0
        ' The handler cancels only moves to the page titled "two". A move to any other page goes
        ' through.
        AddHandler tabs.SelectedIndexChanging, Sub(s, e) e.Cancel = (e.NextTab.Text = "two")
        tabs.Change(tabs.TabPages(1))
        ' The cancelled move leaves the control on page 0.
        Assert.Equal(0, tabs.SelectedIndex)
        tabs.TabPages.Add(New TabPage("three"))
        tabs.Change(tabs.TabPages(2))
        ' Nothing else sets the index, so OnSelectedIndexChanging itself must select the requested
        ' page when no handler cancels.
        Assert.Equal(2, tabs.SelectedIndex)
    End Sub

    Private Class TestTabs
        Inherits CommonControls.TabControlEX
        Public Sub Change(ByVal nextTab As TabPage)
            ' The event arguments pair the current SelectedTab with the requested page, which the
            ' handler reads as NextTab.
            OnSelectedIndexChanging(New CommonControls.TabPageChangeEventArgs(SelectedTab, nextTab))
        End Sub
    End Class

    ''' <summary>
    ''' CTRL.checkall walks the form's controls, marks each failing one on the ErrorProvider and
    ''' returns False if any fails.
    ''' </summary>
    <Fact>
    Public Sub CheckAllFlagsAPartlyFilledMaskedBoxButNotAFullOne()
        Using frm As New Form
            Dim phone As New CommonLib.FlexMaskEditBox()
            phone.Mask = "(###)###-####"
            phone.MaxLength = 10
            phone.ErrorMessage = "Phone"
            frm.Controls.Add(phone)
            Dim er As New ErrorProvider()
            ' With mask characters left out, Text holds only the typed digits. Five of the ten
            ' slots therefore counts as partly filled.
            phone.MaskCharInclude = False
            phone.Text = "12345"
            Assert.False(CommonLib.CTRL.checkall(frm, er, True))
            ' The error text is the box's ErrorMessage followed by " Field Is Invalid".
            Assert.Equal("Phone Field Is Invalid", er.GetError(phone))
            phone.Text = "1234567890"
            ' All ten digits pass, and checkall returns True again on the same ErrorProvider.
            Assert.True(CommonLib.CTRL.checkall(frm, er, True))
            ' A four-digit box left empty fails only when it is required and enabled.
            Dim pin As New CommonLib.FlexMaskEditBox With {.Mask = "####", .MaxLength = 4, .ErrorMessage = "Pin"}
            frm.Controls.Add(pin)
            ' An empty box that is not Required passes.
            Assert.True(CommonLib.CTRL.checkall(frm, er, True))
            pin.Required = True
            Assert.False(CommonLib.CTRL.checkall(frm, er, True))
            pin.Enabled = False
            ' A disabled box is not checked, even when it is Required and empty.
            Assert.True(CommonLib.CTRL.checkall(frm, er, True))
            frm.Controls.Remove(pin)
            ' A date box: a valid date passes on a day-first machine too; a blank day is reported.
            Dim day As New CommonLib.FlexMaskEditBox With {.Mask = "##/##/####", .MaxLength = 8, .ErrorMessage = "Date"}
            ' Removing the phone box leaves the date box as the only control that decides the
            ' result.
            frm.Controls.Remove(phone)
            frm.Controls.Add(day)
            frm.Show()
            Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            ' The thread culture is switched to en-GB, which reads dates day-first. The old
            ' culture is saved first and restored in Finally, so later tests run unchanged.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Try
                day.Text = "01022020"
                Assert.True(CommonLib.CTRL.checkall(frm, er, True))
                ' "01152020" is 01/15/2020. It is valid only when read month-first, since there is
                ' no month 15, so checkall must read the date month-first whatever the thread
                ' culture.
                day.Text = "01152020"
                Assert.True(CommonLib.CTRL.checkall(frm, er, True))
                day.Text = "03  2020"
                Assert.False(CommonLib.CTRL.checkall(frm, er, True))
                Assert.Equal("Please Enter Valid Date", er.GetError(day))
                ' The rejected box keeps its mask, with spaces standing in the blank day.
                Assert.Equal("03/  /2020", day.Text)
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ListViewFromTableOrViewKeepsTheRowsAfterAnEmptyCell()
        ' Reset clears TestSupport.Messages, so the final assertion sees only messages raised by
        ' these two fills.
        TestSupport.Reset()
        Dim dt As New DataTable
        dt.Columns.Add("Name")
        dt.Columns.Add("Value", GetType(Double))
        dt.Rows.Add("a", 1.5)
        ' The middle row has DBNull in a Double column. The fill must list it with an empty cell
        ' and still go on to the third row.
        dt.Rows.Add("b", DBNull.Value)
        dt.Rows.Add("c", 3)
        Using list As New ListView
            CommonLib.CTRL.GenerateListViewFromTable(dt, list)
            Assert.Equal(3, list.Items.Count)
            Assert.Equal("", list.Items(1).SubItems(1).Text)
            ' The same ListView is filled again. The count staying 3, not 6, shows the fill
            ' replaces old items, and the Name DESC sort puts "a" last.
            CommonLib.CTRL.GenerateListViewFromView(New DataView(dt, "", "Name DESC", DataViewRowState.CurrentRows), list)
            Assert.Equal(3, list.Items.Count)
            Assert.Equal("a", list.Items(2).Text)
        End Using
        ' Neither fill raised a message box, even for the empty cell.
        Assert.Empty(TestSupport.Messages)
    End Sub

    <Fact>
    Public Sub TwoDatabaseReportLogsSubreportTablesOnToTheirOwnDatabase()
        Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportClass
        ' Logon can only reach a subreport's tables through a subreport object registered under
        ' its name in the report definition.
        cr.ReportDefinition.ReportObjects.Add(New CrystalDecisions.CrystalReports.Engine.SubreportObject With {
            .Kind = CrystalDecisions.CrystalReports.Engine.ReportObjectKind.SubreportObject, .SubreportName = "Rates"})
        ' The location is qualified as database.owner.table and names the second database, TDB.
        Dim rates As New CrystalDecisions.CrystalReports.Engine.Table With {.Location = "TDB.dbo.Rates"}
        cr.OpenSubreport("Rates").Database.Tables.Add(rates)
        ' The arguments are the server, the main database (MDB), the second database (TDB), the
        ' user name and the password.
        Assert.True(CommonLib.CRTOPS.Logon(cr, "server", "MDB", "TDB", "user", "secret"))
        Assert.Equal("TDB", rates.LogOnInfo.ConnectionInfo.DatabaseName)
        ' The table gets TDB as its logon database, and its location is cut down to the bare table
        ' name.
        Assert.Equal("Rates", rates.Location)
    End Sub
End Class
