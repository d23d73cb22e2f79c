' The application's main MDI window, whose menu and toolbar handlers open the other forms. Modal
' forms open through ShowDialog, while child windows get this form as MdiParent before Show. On
' load it creates the shared connection-log table, applies rights, reads configuration and then
' enables or hides menu items according to the current user's rights. The Help items start Word
' through Office interop and open help documents kept in the application's startup folder.
Imports MSCommLib
Imports CommonLib.Common
Public Class RMISMain
    Inherits System.Windows.Forms.Form
    Private m_ChildFormNumber As Integer =0
    ''' <summary>
    ''' Public and Shared, so one MSComm control instance exists per process and other code reaches
    ''' it through RMISMain.objComm.
    ''' </summary>
    Public Shared objComm As New MSCommLib.MSComm
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripButton.Click, NewToolStripMenuItem.Click
        ' The mode is set on the configuration form before ShowDialog so that form opens in new
        ' mode; the toolbar button and the menu item share this handler, so both paths set it.
        frmNodeConfiguration.iOpMode = RMISConstant.OPMODE.NEW_MODE
        frmNodeConfiguration.ShowDialog()
    End Sub
    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        frmNodeDirectory.ShowDialog()
    End Sub
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        ' Only an OK result reads the chosen file name; Cancel leaves the handler with nothing
        ' done.
        If (SaveFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            Dim FileName As String = SaveFileDialog.FileName
        End If
    End Sub
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub
    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub
    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Close all child forms of the parent.
        Dim ChildForm As Form
        ' MdiChildren returns an array, so closing each child inside the loop does not change the
        ' collection being enumerated.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' End stops the whole process at once, so modeless forms still open cannot keep the
    ''' application running after the main window closes.
    ''' </summary>
    Private Sub RMISMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The table is created here, before any connection form can open. Its single ConnectionMSg
        ' column defaults to an empty string, so new rows hold "" rather than DBNull in it.
        DTconnlog = New Data.DataTable
        DTconnlog.Columns.Add("ConnectionMSg").DefaultValue = ""
        ' The order matters: set_right runs last, so it reads the rights and special-list flags
        ' after common.set_Right and getConfig have run.
        common.set_Right()
        getConfig()
        set_right()
    End Sub
    Private Sub HistoryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryToolStripMenuItem1.Click
        ' Setting MdiParent before Show makes the form open inside this window. The form is a
        ' default instance, so a repeated click shows the same form again rather than a second
        ' copy.
        frmConnLogViw.MdiParent = Me
        frmConnLogViw.Show()
    End Sub
    Private Sub StatusStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip.ItemClicked

    End Sub
    Private Sub DirectConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirectConnectToolStripMenuItem.Click
        DilConnection.MdiParent = Me
        DilConnection.Show()
    End Sub
    Private Sub SystemVariableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmBBSysVar.MdiParent = Me
        frmBBSysVar.Show()
    End Sub
    Private Sub ArchiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmBsapArchive.MdiParent = Me
        frmBsapArchive.Show()
    End Sub
    Private Sub AuditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmBsapAudit.MdiParent = Me
        frmBsapAudit.Show()
    End Sub
    Private Sub UserMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserMasterToolStripMenuItem.Click
        frmUser.ShowDialog()
    End Sub

    Public Sub set_right()
        ' Not binds tighter than And, and And does not short-circuit, so Check_Right is always
        ' called. For an admin the first operand is False and the items stay enabled. For a
        ' non-admin whose rights check returns False, both New items are disabled. Nothing here
        ' enables them again.
        If Not (G_IsAdmin) And Check_Right(G_NodeStatus, "1000") = False Then
            Me.NewToolStripMenuItem.Enabled = False
            Me.NewToolStripButton.Enabled = False
        End If

        ' The special-list menu shows only when IsSpecLSt and G_IsAdmin are both True. Because
        ' both branches set Visible, calling set_right again updates the item either way.
        If IsSpecLSt And G_IsAdmin Then
            Me.SpecialListToolStripMenuItem.Visible = True
        Else
            Me.SpecialListToolStripMenuItem.Visible = False
        End If

    End Sub
    Private Sub CommonSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommonSettingsToolStripMenuItem.Click
        frmCommonSettings.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' This is the toolbar route to the same default-instance connection form as the Direct
        ' Connect menu item.
        DilConnection.MdiParent = Me
        DilConnection.Show()
    End Sub

    Private Sub DiscToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscToolStrip.Click
        ' Each of the three forms is checked and closed on its own, so one click closes any
        ' combination of them that is open.
        If frmBSAPMain.Visible Then
            frmBSAPMain.Close()
        End If
        If frmusBSAPMain.Visible Then
            frmusBSAPMain.Close()
        End If
        If frmmain.Visible Then
            frmmain.Close()
        End If
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        ' Each click starts a new Word instance. The path is built from the startup folder, so
        ' RMISFBHelp.doc must sit beside the executable. Visible is set after Open, so Word
        ' appears with the document already loaded.
        Dim oWord As New Microsoft.Office.Interop.Word.ApplicationClass
        Dim oDoc As New Microsoft.Office.Interop.Word.DocumentClass
        With oWord
            Dim oDocs As Microsoft.Office.Interop.Word.Documents
            oDocs = .Documents
            oDoc = oDocs.Open(Application.StartupPath & "\RMISFBHelp.doc")
            .Visible = True
        End With
    End Sub

    Private Sub HelpMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenu.Click
    End Sub

    Private Sub ParameterEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParameterEntryToolStripMenuItem.Click
        frmSpecPara.ShowDialog()
    End Sub

    Private Sub ListEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListEntryToolStripMenuItem.Click
        frmList.ShowDialog()
    End Sub

    Private Sub ListwiseParameterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListwiseParameterToolStripMenuItem.Click
        frmListPara.ShowDialog()
    End Sub

    Private Sub FlobossHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlobossHelpToolStripMenuItem.Click
        ' This opens the same RMISFBHelp.doc as the toolbar Help button, in a separate Word
        ' instance on each click.
        Dim oWord As New Microsoft.Office.Interop.Word.ApplicationClass
        Dim oDoc As New Microsoft.Office.Interop.Word.DocumentClass
        With oWord
            Dim oDocs As Microsoft.Office.Interop.Word.Documents
            oDocs = .Documents
            oDoc = oDocs.Open(Application.StartupPath & "\RMISFBHelp.doc")
            .Visible = True
        End With
    End Sub

    Private Sub BristolHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BristolHelpToolStripMenuItem.Click
        Dim oWord As New Microsoft.Office.Interop.Word.ApplicationClass
        Dim oDoc As New Microsoft.Office.Interop.Word.DocumentClass
        With oWord
            Dim oDocs As Microsoft.Office.Interop.Word.Documents
            oDocs = .Documents
            ' This differs from the other help handlers only in the file it opens, RMISHelp.doc
            ' from the startup folder.
            oDoc = oDocs.Open(Application.StartupPath & "\RMISHelp.doc")
            .Visible = True
        End With
    End Sub

    Private Sub AboutRMISToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutRMISToolStripMenuItem.Click
        AboutRMIS.ShowDialog()
    End Sub
End Class
