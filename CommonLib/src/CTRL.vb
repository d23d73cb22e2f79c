' Helpers for Windows Forms screens that load ListViews, list boxes and combo boxes from
' DataTables, reset or enable the controls of a form and its nested containers, and check required
' and masked fields, marking each failure on an ErrorProvider. Validation flows from checkall into
' checksubcontrols for each container, into checkmaskeditbox for masked boxes, and on to
' validatedate and CheckDate for dates. The shared ControlFound flag is reset by checkall and set
' by TabFocus, so only the first failing field under a tab brings its pages forward. Most helpers
' show caught errors in a message box, while the validators return False silently.
Imports CommonLib.DATA
Imports CommonControls

Public Class CTRL

    ''' <summary>
    ''' Shared by every caller. checkall sets it False before each run and TabFocus sets it True, so
    ''' within one checkall only the first failing field under a tab selects its pages; later
    ''' failures leave the selection alone.
    ''' </summary>
    Private Shared ControlFound As Boolean

    ''' <summary>
    ''' Rebuilds the list from scratch: existing items are cleared, then one item is added per
    ''' DataTable row, in row order. Columns are not touched, so the caller sets headers, for
    ''' example with ListViewMakeColumnHeaders. An error, such as a null argument, shows its message
    ''' and leaves the list as far as it got.
    ''' </summary>
    Public Shared Sub GenerateListViewFromTable(ByVal p_dt_source As DataTable, ByVal p_lsv_destination As ListView)
        Try
            'This subroutine generates a ListView control from a given DataTable.
            Dim i, j As Integer, lsv_item As ListViewItem
            ' Clearing first means repeated calls replace the rows rather than append to them.
            p_lsv_destination.Items.Clear()
            For i = 0 To p_dt_source.Rows.Count - 1
                ' A new item starts with one subitem, index 0, which is the item's own text.
                lsv_item = New ListViewItem()
                For j = 0 To p_dt_source.Columns.Count - 1
                    ' Each pass appends a subitem holding the column name, so index j exists when
                    ' it is written next. For columns A, B and C, the item ends with subitems 0 to
                    ' 2 holding the row's cell texts and subitem 3 still holding the name C.
                    lsv_item.SubItems.Add(p_dt_source.Columns(j).ColumnName)
                    ' The cell's own text is shown; a DBNull cell shows as empty.
                    lsv_item.SubItems(j).Text = p_dt_source.Rows(i)(j).ToString
                Next
                p_lsv_destination.Items.Add(lsv_item)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like GenerateListViewFromTable but reads through a DataView, so the view's current
    ''' filter and sort decide which rows appear and in what order. The columns still come from the
    ''' underlying table.
    ''' </summary>
    Public Shared Sub GenerateListViewFromView(ByVal p_dv_source As DataView, ByVal p_lsv_destination As ListView)
        Try
            'This subroutine generates a ListView control from a given Dataview.
            Dim i, j As Integer, lsv_item As ListViewItem
            p_lsv_destination.Items.Clear()
            For i = 0 To p_dv_source.Count - 1
                lsv_item = New ListViewItem()
                For j = 0 To p_dv_source.Table.Columns.Count - 1
                    ' Same subitem pattern as the table version: the appended column name makes
                    ' index j exist, then the cell text overwrites it.
                    lsv_item.SubItems.Add(p_dv_source.Table.Columns(j).ColumnName)
                    ' p_dv_source(i) is the view's i-th DataRowView, indexed here by column
                    ' position; DBNull cells become empty text.
                    lsv_item.SubItems(j).Text = p_dv_source(i)(j).ToString
                Next
                p_lsv_destination.Items.Add(lsv_item)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Highlights every item whose text begins with Searchtext, ignoring case, and scrolls each
    ''' match into view, so the list ends up showing the last match. Items that no longer match keep
    ''' any earlier highlight, because nothing resets their BackColor. An empty Searchtext matches
    ''' every item.
    ''' </summary>
    Public Shared Sub SearchListView(ByVal ListView As ListView, ByVal Searchtext As String)
        Try
            For Each lstvitm As ListViewItem In ListView.Items
                ' The length test keeps Substring from running past the end of shorter texts. For
                ' Searchtext "ab", the item "a" is skipped, and "Abc" matches because both sides
                ' are upper-cased.
                If lstvitm.Text.Length >= Searchtext.Length Then
                    If UCase(lstvitm.Text.Substring(0, Searchtext.Length)) = UCase(Searchtext) Then
                        lstvitm.BackColor = Color.PowderBlue
                        ListView.Items(lstvitm.Index).EnsureVisible()
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Marks each row by the text of its second column: exactly "TRUE" or "T" (case-sensitive)
    ''' gives LightSteelBlue, and anything else gives white. An item with fewer than two subitems
    ''' throws; the message box appears and the remaining items are left as they were.
    ''' </summary>
    Public Shared Sub SetColorOfListview(ByVal ListView As ListView)
        Try
            For Each lstvitm As ListViewItem In ListView.Items
                ' Turned off so that each subitem draws with its own style instead of copying the
                ' item's.
                lstvitm.UseItemStyleForSubItems = False
                If lstvitm.SubItems(1).Text = "TRUE" Or lstvitm.SubItems(1).Text = "T" Then
                    lstvitm.BackColor = Color.LightSteelBlue
                Else
                    lstvitm.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the data-entry controls directly under frmname and hands Panels, GroupBoxes and
    ''' TabControls to ClearSubControls, so nested controls are reset too. Only the first matching
    ''' type branch in the ElseIf chain acts on a control. Date pickers are reset only when
    ''' curr_date is True. An exception shows a message box and stops this walk, so later controls
    ''' keep their values.
    ''' </summary>
    Public Shared Sub ClearAllControls(ByVal frmname As Control, ByVal er As ErrorProvider, Optional ByVal curr_date As Boolean = False)
        Dim childctrl As Control
        Dim strMask As String
        Dim ctrl_txt As Textbox
        Dim ctrl_Msk As FlexMaskEditBox
        Dim ctrl_cmb As ComboBox
        Dim ctrl_lst As ListBox
        Dim ctrl_cpl As ComboPickListBox
        Dim ctrl_nud As NumericUpDown
        Dim ctrl_dtp As DataTimePicker
        Try
            ' Only direct children are visited here; depth comes from the ClearSubControls calls.
            For Each childctrl In frmname.Controls

                ' Both the Panel in scope and System.Windows.Forms.Panel count as containers.
                ' TabPage derives from the latter, so tab pages reached through a TabControl are
                ' walked as well.
                If TypeOf childctrl Is Panel _
            Or TypeOf childctrl Is GroupBox _
                Or TypeOf childctrl Is System.Windows.Forms.Panel _
                    Or TypeOf childctrl Is TabControl Then
                    ClearSubControls(childctrl, er, curr_date)
                ElseIf TypeOf childctrl Is Textbox Then
                    ctrl_txt = DirectCast(childctrl, Textbox)
                    er.SetError(ctrl_txt, "")
                    ctrl_txt.Text = ""
                ElseIf TypeOf childctrl Is FlexMaskEditBox Then
                    ctrl_Msk = DirectCast(childctrl, FlexMaskEditBox)
                    ' The mask is read before the text is cleared and written back after, so the
                    ' box ends with the same mask it started with.
                    strMask = ctrl_Msk.Mask
                    ctrl_Msk.Text = ""
                    er.SetError(ctrl_Msk, "")
                    ctrl_Msk.Mask = strMask
                ElseIf TypeOf childctrl Is ComboBox Then
                    ctrl_cmb = DirectCast(childctrl, ComboBox)
                    ' Selects the first entry when the list has any, and otherwise leaves no
                    ' selection. This combo's error mark is not cleared here, unlike in
                    ' ClearSubControls.
                    If ctrl_cmb.Items.Count > 0 Then
                        ctrl_cmb.SelectedIndex = 0
                    Else
                        ctrl_cmb.SelectedIndex = -1
                    End If
                ElseIf TypeOf childctrl Is CommonControls.ListBox Then
                    ctrl_lst = DirectCast(childctrl, ListBox)
                    ctrl_lst.Items.Clear()
                    er.SetError(ctrl_lst, "")
                ElseIf TypeOf childctrl Is ComboPickListBox Then
                    ctrl_cpl = DirectCast(childctrl, ComboPickListBox)
                    ' A required pick list is set to its first entry, and an optional one to no
                    ' selection.
                    If ctrl_cpl.Required = True Then
                        ctrl_cpl.SelectedIndex = 0
                    Else
                        ctrl_cpl.SelectedIndex = -1
                    End If

                ElseIf TypeOf childctrl Is NumericUpDown Then
                    ctrl_nud = DirectCast(childctrl, NumericUpDown)
                    ' Minimum is the lowest value the control allows, so it serves as the reset
                    ' value.
                    ctrl_nud.Value = ctrl_nud.Minimum


                ElseIf TypeOf childctrl Is DataTimePicker And curr_date = True Then
                    ctrl_dtp = DirectCast(childctrl, DataTimePicker)
                    ctrl_dtp.Value = Today.Date
                    er.SetError(ctrl_dtp, "")

                ElseIf TypeOf childctrl Is RadioButton Then
                    DirectCast(childctrl, RadioButton).Checked = False
                ElseIf TypeOf childctrl Is Checkbox Then
                    DirectCast(childctrl, CheckBox).Checked = False
                ElseIf TypeOf childctrl Is CheckedListBox Then
                    ' ClearSelected only removes the highlight; items keep their check marks.
                    DirectCast(childctrl, CheckedListBox).ClearSelected()
                ElseIf TypeOf childctrl Is TreeView Then
                    Dim TrvCMB As System.Windows.Forms.TreeView
                    TrvCMB = DirectCast(childctrl, System.Windows.Forms.TreeView)
                    ' Only the top-level nodes are unchecked; see UnCheckTreeViewNodes.
                    CTRL.UnCheckTreeViewNodes(TrvCMB)
                ElseIf TypeOf childctrl Is RichTextBox Then
                    DirectCast(childctrl, RichTextBox).Clear()

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unchecks the root nodes only, so child nodes keep their state. The parameter is ByRef, but
    ''' the reference is never reassigned, so the caller's variable is unchanged.
    ''' </summary>
    Public Shared Sub UnCheckTreeViewNodes(ByRef pTrv As TreeView)
        Dim I As Integer
        For I = 0 To pTrv.Nodes.Count - 1
            pTrv.Nodes(I).Checked = False
        Next I
    End Sub

    ''' <summary>
    ''' Same reset as ClearAllControls for the direct children of Panel, with two differences.
    ''' RichTextBoxes and PictureBoxes also get their error cleared, PictureBoxes lose their image,
    ''' and there is no ListBox branch. Nested containers go to ClearSubControls, which has no
    ''' PictureBox branch, so a PictureBox inside a nested panel keeps its image.
    ''' </summary>
    Public Shared Sub ClearPanelControls(ByVal Panel As Control, ByVal er As ErrorProvider, Optional ByVal curr_date As Boolean = False)
        Dim ChildCrtl As Control
        Dim strMask As String
        Dim ctrl_txt As Textbox
        Dim ctrl_rtb As RichTextBox
        Dim ctrl_Msk As FlexMaskEditBox
        Dim ctrl_cmb As ComboBox
        Dim ctrl_cmblst As ComboPickListBox
        Dim ctrl_nud As NumericUpDown
        Dim ctrl_dtp As DataTimePicker
        Dim ctrl_pbox As PictureBox
        Try
            For Each ChildCrtl In Panel.Controls

                If TypeOf ChildCrtl Is Panel _
                Or TypeOf ChildCrtl Is GroupBox _
                    Or TypeOf ChildCrtl Is System.Windows.Forms.Panel _
                        Or TypeOf ChildCrtl Is TabControl Then
                    ClearSubControls(ChildCrtl, er, curr_date)
                ElseIf TypeOf ChildCrtl Is Textbox Then
                    ctrl_txt = DirectCast(ChildCrtl, Textbox)
                    er.SetError(ctrl_txt, "")
                    ctrl_txt.Text = ""
                ElseIf TypeOf ChildCrtl Is RichTextBox Then
                    ctrl_rtb = DirectCast(ChildCrtl, RichTextBox)
                    er.SetError(ctrl_rtb, "")
                    ' Cleared by setting Text, whereas the other clear routines call Clear() on
                    ' rich text boxes.
                    ctrl_rtb.Text = ""
                ElseIf TypeOf ChildCrtl Is FlexMaskEditBox Then
                    ctrl_Msk = DirectCast(ChildCrtl, FlexMaskEditBox)
                    strMask = ctrl_Msk.Mask
                    ctrl_Msk.Text = ""
                    er.SetError(ctrl_Msk, "")
                    ctrl_Msk.Mask = strMask
                ElseIf TypeOf ChildCrtl Is ComboBox Then
                    ctrl_cmb = DirectCast(ChildCrtl, ComboBox)
                    If ctrl_cmb.Items.Count > 0 Then
                        ctrl_cmb.SelectedIndex = 0
                    Else
                        ctrl_cmb.SelectedIndex = -1
                    End If
                ElseIf TypeOf ChildCrtl Is ComboPickListBox Then
                    ctrl_cmblst = DirectCast(ChildCrtl, ComboPickListBox)
                    If ctrl_cmblst.Required = True Then
                        ctrl_cmblst.SelectedIndex = 0
                    Else
                        ctrl_cmblst.SelectedIndex = -1
                    End If
                ElseIf TypeOf ChildCrtl Is NumericUpDown Then
                    ctrl_nud = DirectCast(ChildCrtl, NumericUpDown)
                    ctrl_nud.Value = ctrl_nud.Minimum
                ElseIf TypeOf ChildCrtl Is DataTimePicker And curr_date = True Then
                    ctrl_dtp = DirectCast(ChildCrtl, DataTimePicker)
                    ctrl_dtp.Value = Today.Date
                    er.SetError(ctrl_dtp, "")
                ElseIf TypeOf ChildCrtl Is RadioButton Then
                    DirectCast(ChildCrtl, RadioButton).Checked = False
                ElseIf TypeOf ChildCrtl Is Checkbox Then
                    DirectCast(ChildCrtl, CheckBox).Checked = False
                ElseIf TypeOf ChildCrtl Is PictureBox Then
                    ctrl_pbox = DirectCast(ChildCrtl, PictureBox)
                    er.SetError(ctrl_pbox, Nothing)
                    ' Dropping the image reference leaves the box empty; the old image object is
                    ' not disposed here.
                    ctrl_pbox.Image = Nothing
                ElseIf TypeOf ChildCrtl Is CheckedListBox Then
                    DirectCast(ChildCrtl, CheckedListBox).ClearSelected()
                ElseIf TypeOf ChildCrtl Is TreeView Then
                    Dim TrvCMB As System.Windows.Forms.TreeView
                    TrvCMB = DirectCast(ChildCrtl, System.Windows.Forms.TreeView)
                    CTRL.UnCheckTreeViewNodes(TrvCMB)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recursive worker for both public clear routines. It resets the children of one container
    ''' with the same rules as ClearAllControls and calls itself for each nested Panel, GroupBox or
    ''' TabControl, so nesting depth is unlimited.
    ''' </summary>
    Private Shared Sub ClearSubControls(ByVal subctrl As Control, ByVal er As ErrorProvider, ByVal curr_date As Boolean)
        Dim childctrl As Control
        Dim strMask As String
        Dim ctrl_txt As Textbox
        Dim ctrl_Msk As FlexMaskEditBox
        Dim ctrl_cmb As ComboBox
        Dim ctrl_lst As ListBox
        Dim ctrl_cpl As ComboPickListBox
        Dim ctrl_nud As NumericUpDown
        Dim ctrl_dtp As DataTimePicker

        Try
            For Each childctrl In subctrl.Controls
                If TypeOf childctrl Is Panel _
                    Or TypeOf childctrl Is GroupBox _
                    Or TypeOf childctrl Is System.Windows.Forms.Panel _
                    Or TypeOf childctrl Is TabControl Then
                    ' Recursion ends at containers with no container children.
                    ClearSubControls(childctrl, er, curr_date)
                ElseIf TypeOf childctrl Is Textbox Then
                    ctrl_txt = DirectCast(childctrl, Textbox)
                    er.SetError(ctrl_txt, "")
                    ctrl_txt.Text = ""
                ElseIf TypeOf childctrl Is FlexMaskEditBox Then
                    ctrl_Msk = DirectCast(childctrl, FlexMaskEditBox)
                    strMask = ctrl_Msk.Mask
                    ctrl_Msk.Text = ""
                    er.SetError(ctrl_Msk, "")
                    ctrl_Msk.Mask = strMask
                ElseIf TypeOf childctrl Is ComboBox Then
                    ctrl_cmb = DirectCast(childctrl, ComboBox)
                    If ctrl_cmb.Items.Count > 0 Then
                        ctrl_cmb.SelectedIndex = 0
                    Else
                        ctrl_cmb.SelectedIndex = -1
                    End If
                    ' Unlike the top-level routines, this level also clears the combo's error
                    ' mark.
                    er.SetError(ctrl_cmb, "")
                ElseIf TypeOf childctrl Is CommonControls.ListBox Then
                    ctrl_lst = DirectCast(childctrl, ListBox)
                    ctrl_lst.Items.Clear()
                    er.SetError(ctrl_lst, "")
                ElseIf TypeOf childctrl Is ComboPickListBox Then
                    ctrl_cpl = DirectCast(childctrl, ComboPickListBox)
                    If ctrl_cpl.Required = True Then
                        ctrl_cpl.SelectedIndex = 0
                    Else
                        ctrl_cpl.SelectedIndex = -1
                    End If
                ElseIf TypeOf childctrl Is NumericUpDown Then
                    ctrl_nud = DirectCast(childctrl, NumericUpDown)
                    ctrl_nud.Value = ctrl_nud.Minimum
                ElseIf TypeOf childctrl Is DataTimePicker And curr_date = True Then
                    ctrl_dtp = DirectCast(childctrl, DataTimePicker)
                    ctrl_dtp.Value = Today.Date
                    er.SetError(ctrl_dtp, "")
                ElseIf TypeOf childctrl Is RadioButton Then
                    DirectCast(childctrl, RadioButton).Checked = False
                ElseIf TypeOf childctrl Is Checkbox Then
                    DirectCast(childctrl, CheckBox).Checked = False
                ElseIf TypeOf childctrl Is CheckedListBox Then
                    DirectCast(childctrl, CheckedListBox).ClearSelected()
                ElseIf TypeOf childctrl Is TreeView Then
                    Dim TrvCMB As System.Windows.Forms.TreeView
                    TrvCMB = DirectCast(childctrl, System.Windows.Forms.TreeView)
                    CTRL.UnCheckTreeViewNodes(TrvCMB)
                ElseIf TypeOf childctrl Is RichTextBox Then
                    DirectCast(childctrl, RichTextBox).Clear()

                End If
            Next

        Catch ex As Exception
            ' The exception ends only this container's walk; the caller carries on with its next
            ' control.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks every field under frm and returns True only when none fails. Each failing field gets
    ''' a message on er, and every checked control's old error is cleared first. With visible True,
    ''' most checks also require the control's Visible property to be True; with visible False,
    ''' hidden fields are checked too. The walk continues after a failure so that all problems are
    ''' marked, and any exception is swallowed and gives False.
    ''' </summary>
    Public Shared Function checkall(ByVal frm As Control, ByVal er As ErrorProvider, Optional ByVal visible As Boolean = True) As Boolean

        Dim c As Control
        Dim flgchk As Boolean = True
        ' Nothing for a Boolean is False; the value is set to True inside the Try.
        Dim MyResult As Boolean = Nothing
        Dim ctrl_cboLst As ComboPickListBox
        Dim ctrl_txtbx As Textbox
        Dim ctrl_lst As ListBox

        Try
            MyResult = True
            ' Reset here so that the first failure found in this run can select its tab pages.
            ControlFound = False
            ' FieldControls returns a snapshot without the ErrorProvider icons, so setting errors
            ' during the loop does not disturb the enumeration.
            For Each c In FieldControls(frm)
                ' Clears the previous run's message on every control, containers included.
                er.SetError(c, "")
                If TypeOf c Is Panel Or TypeOf c Is GroupBox Or TypeOf c Is TabPage Then
                    ' VB And does not short-circuit, so the container is still walked after an
                    ' earlier failure. Top-level containers are always checked with IsTab True, so
                    ' the first failure under them goes through TabFocus.
                    MyResult = MyResult And checksubcontrols(c, er, visible, True)
                ElseIf TypeOf c Is TabControl Then
                    MyResult = MyResult And checksubcontrols(c, er, visible, True)
                ElseIf TypeOf c Is ComboPickListBox Then
                    ctrl_cboLst = DirectCast(c, ComboPickListBox)
                    If ctrl_cboLst.Required = True Then
                        If visible = False Then
                            ' With visible False, hidden pick lists are checked too; only Enabled
                            ' must be True.
                            If Trim(ctrl_cboLst.Text) = "" And ctrl_cboLst.Enabled = True Then
                                er.SetError(ctrl_cboLst, "")
                                ' The message is the control's ErrorMessage plus a fixed suffix:
                                ' an ErrorMessage of "State" gives "State Field Is Required".
                                er.SetError(ctrl_cboLst, ctrl_cboLst.ErrorMessage & " Field Is Required")
                                MyResult = False
                            End If
                        Else
                            If Trim(ctrl_cboLst.Text) = "" And ctrl_cboLst.Enabled = True And ctrl_cboLst.Visible = visible Then
                                er.SetError(ctrl_cboLst, "")
                                er.SetError(ctrl_cboLst, ctrl_cboLst.ErrorMessage & " Field Is Required")
                                MyResult = False
                            End If
                        End If
                    End If
                ElseIf TypeOf c Is Textbox Then
                    ctrl_txtbx = DirectCast(c, Textbox)
                    ' A required box fails on the first of three tests: empty after trimming, then
                    ' BillingUse and ProperValue both False, then IsValid False.
                    If ctrl_txtbx.Required = True Then
                        If visible = False Then
                            If Trim(ctrl_txtbx.Text) = "" And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " Field Is Required")
                                MyResult = False
                            ElseIf (ctrl_txtbx.BillingUse = False And ctrl_txtbx.ProperValue = False) And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                MyResult = False
                            ElseIf ctrl_txtbx.IsValid = False And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")

                                MyResult = False
                            End If
                        Else
                            ' This empty test does not look at Visible, so an empty, required,
                            ' enabled box fails even when hidden. The two later tests do require
                            ' Visible to equal True.
                            If Trim(ctrl_txtbx.Text) = "" And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " Field Is Required")
                                MyResult = False
                            ElseIf (ctrl_txtbx.BillingUse = False And ctrl_txtbx.ProperValue = False) And ctrl_txtbx.Enabled = True And ctrl_txtbx.Visible = visible Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                MyResult = False
                            ElseIf ctrl_txtbx.IsValid = False And ctrl_txtbx.Enabled = True And ctrl_txtbx.Visible = visible Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                MyResult = False
                            End If
                        End If
                    ElseIf Trim(ctrl_txtbx.Text) <> "" Then
                        If visible = False Then
                            If ctrl_txtbx.IsValid = False And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                MyResult = False
                            End If
                        Else
                            If ctrl_txtbx.IsValid = False And ctrl_txtbx.Enabled = True And ctrl_txtbx.Visible = visible Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                MyResult = False
                            End If
                        End If
                    Else
                        er.SetError(ctrl_txtbx, "")
                        ' flgchk never changes from True, so this leaves MyResult as it was.
                        MyResult = MyResult And (flgchk)
                    End If
                ElseIf TypeOf c Is FlexMaskEditBox Then
                    ' Masked boxes are judged by their mask in checkmaskeditbox, which sets its
                    ' own error text.
                    MyResult = MyResult And checkmaskeditbox(c, er, visible)
                ElseIf TypeOf c Is CommonControls.ListBox Then
                    ctrl_lst = DirectCast(c, ListBox)
                    ' List boxes are checked only when visible is True, and then an enabled,
                    ' required list with no items fails. With visible False they always pass.
                    If ctrl_lst.Required = True Then
                        If visible = True Then
                            If ctrl_lst.Enabled = True And ctrl_lst.Items.Count <= 0 Then
                                er.SetError(ctrl_lst, "")
                                er.SetError(ctrl_lst, "Field is Required")
                                MyResult = False
                            End If
                        End If
                    End If
                End If
            Next
            ' Skipped if anything above throws; the function then returns its default value,
            ' False.
            checkall = MyResult
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Validates the children of one container with the same rules as checkall, plus required
    ''' ComboBoxes, and returns False if any child fails. IsTab becomes True on entering a
    ''' TabControl or TabPage and is passed down through Panels and GroupBoxes, so it is True for
    ''' fields anywhere under a tab. While ControlFound is still False, the first such failure is
    ''' handed to TabFocus and given focus after the loop. Exceptions are swallowed and give False.
    ''' </summary>
    Private Shared Function checksubcontrols(ByVal subctrl As Control, ByVal er As ErrorProvider, Optional ByVal visible As Boolean = True, Optional ByVal IsTab As Boolean = False) As Boolean

        Dim c As Control
        ' Local to this call, so only a failing field found directly in this container is focused
        ' here; a nested call focuses its own.
        Dim ctrlToFocus As Control
        Dim flgchk As Boolean = True
        Dim subResult As Boolean = Nothing
        Dim ctrl_cboLst As ComboPickListBox
        Dim ctrl_txtbx As Textbox
        Dim ctrl_lst As ListBox
        Dim ctrl_cmb As ComboBox

        Try
            subResult = True

            For Each c In FieldControls(subctrl)
                er.SetError(c, "")
                ' Tested before the Panel branch, so a TabPage, which is also a Panel, sets IsTab
                ' True for its contents.
                If TypeOf c Is TabControl Or TypeOf c Is TabPage Then
                    subResult = subResult And checksubcontrols(c, er, visible, True)
                ElseIf TypeOf c Is Panel Or TypeOf c Is GroupBox Then
                    ' Panels and GroupBoxes pass IsTab on unchanged.
                    subResult = subResult And checksubcontrols(c, er, visible, IsTab)

                ElseIf TypeOf c Is ComboPickListBox Then
                    ctrl_cboLst = DirectCast(c, ComboPickListBox)
                    If ctrl_cboLst.Required = True Then
                        If visible = False Then
                            If Trim(ctrl_cboLst.Text) = "" And ctrl_cboLst.Enabled = True Then
                                er.SetError(ctrl_cboLst, "")
                                er.SetError(ctrl_cboLst, ctrl_cboLst.ErrorMessage & " Field Is Required")
                                subResult = False
                                ' TabFocus sets ControlFound, so later failures still get their
                                ' error marks but cause no tab change or focus.
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_cboLst
                                    TabFocus(ctrlToFocus)
                                End If
                            End If
                        Else
                            If Trim(ctrl_cboLst.Text) = "" And ctrl_cboLst.Enabled = True And ctrl_cboLst.Visible = visible Then
                                er.SetError(ctrl_cboLst, "")
                                er.SetError(ctrl_cboLst, ctrl_cboLst.ErrorMessage & " Field Is Required")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_cboLst
                                    TabFocus(ctrlToFocus)
                                End If
                            End If
                        End If
                    End If
                ElseIf TypeOf c Is ComboBox Then
                    ctrl_cmb = DirectCast(c, ComboBox)
                    ' ComboBoxes are validated only here, not in checkall. Required and
                    ' ErrorMessage come from the ComboBox type in scope.
                    If ctrl_cmb.Required = True Then
                        If visible = False Then
                            If Trim(ctrl_cmb.Text) = "" And ctrl_cmb.Enabled = True Then
                                er.SetError(ctrl_cmb, "")
                                er.SetError(ctrl_cmb, ctrl_cmb.ErrorMessage & " Field Is Required")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_cmb
                                    TabFocus(ctrlToFocus)
                                End If
                            End If
                        Else
                            If Trim(ctrl_cmb.Text) = "" And ctrl_cmb.Enabled = True And ctrl_cmb.Visible = visible Then
                                er.SetError(ctrl_cmb, "")
                                er.SetError(ctrl_cmb, ctrl_cmb.ErrorMessage & " Field Is Required")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_cmb
                                    TabFocus(ctrlToFocus)
                                End If
                            End If
                        End If

                    End If

                ElseIf TypeOf c Is Textbox Then
                    ctrl_txtbx = DirectCast(c, Textbox)
                    If ctrl_txtbx.Required = True Then
                        If visible = False Then
                            If Trim(ctrl_txtbx.Text) = "" And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " Field Is Required")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_txtbx
                                    TabFocus(ctrlToFocus)
                                End If
                            ElseIf (ctrl_txtbx.BillingUse = False And ctrl_txtbx.ProperValue = False) And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_txtbx
                                    TabFocus(ctrlToFocus)
                                End If
                            ElseIf ctrl_txtbx.IsValid = False And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_txtbx
                                    TabFocus(ctrlToFocus)
                                End If
                            End If
                        Else
                            If Trim(ctrl_txtbx.Text) = "" And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " Field Is Required")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_txtbx
                                    TabFocus(ctrlToFocus)
                                End If
                            ElseIf (ctrl_txtbx.BillingUse = False And ctrl_txtbx.ProperValue = False) And ctrl_txtbx.Enabled = True And ctrl_txtbx.Visible = visible Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_txtbx
                                    TabFocus(ctrlToFocus)
                                End If
                            ElseIf ctrl_txtbx.IsValid = False And ctrl_txtbx.Enabled = True And ctrl_txtbx.Visible = visible Then
                                er.SetError(ctrl_txtbx, "")
                                ' This branch's text reads "Field Is Invalid", where checkall's
                                ' matching branch reads "value is invalid".
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " Field Is Invalid")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_txtbx
                                    TabFocus(ctrlToFocus)
                                End If
                            End If
                        End If
                    ElseIf Trim(ctrl_txtbx.Text) <> "" Then
                        If visible = False Then
                            If ctrl_txtbx.IsValid = False And ctrl_txtbx.Enabled = True Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_txtbx
                                    TabFocus(ctrlToFocus)
                                End If
                            End If
                        Else
                            If ctrl_txtbx.IsValid = False And ctrl_txtbx.Enabled = True And ctrl_txtbx.Visible = visible Then
                                er.SetError(ctrl_txtbx, "")
                                er.SetError(ctrl_txtbx, ctrl_txtbx.ErrorMessage & " value is invalid")
                                subResult = False
                                If ControlFound = False And IsTab = True Then
                                    ctrlToFocus = ctrl_txtbx
                                    TabFocus(ctrlToFocus)
                                End If
                            End If
                        End If
                    Else
                        er.SetError(ctrl_txtbx, "")
                        subResult = subResult And (flgchk)
                    End If

                ElseIf TypeOf c Is FlexMaskEditBox Then
                    subResult = subResult And checkmaskeditbox(c, er, visible)
                    ' Tests the running result of the whole container, not only this box's own
                    ' outcome.
                    If subResult = False Then
                        If ControlFound = False And IsTab = True Then
                            ctrlToFocus = DirectCast(c, FlexMaskEditBox)
                            TabFocus(ctrlToFocus)
                        End If
                    End If
                ElseIf TypeOf c Is CommonControls.ListBox Then
                    ' List box failures never take part in focusing.
                    ctrl_lst = DirectCast(c, ListBox)
                    If ctrl_lst.Required = True Then
                        If visible = True Then
                            If ctrl_lst.Enabled = True And ctrl_lst.Items.Count <= 0 Then
                                er.SetError(ctrl_lst, "")
                                er.SetError(ctrl_lst, "Field is Required")
                                subResult = False
                            End If
                        End If
                    End If
                End If
            Next
            ' Focus runs after the loop, once TabFocus has selected the pages that hold the field.
            If Not IsNothing(ctrlToFocus) Then
                ctrlToFocus.Focus()
            End If
            checksubcontrols = subResult

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Checks one FlexMaskEditBox according to its exact Mask string and returns False, with an
    ''' error set, when it fails; masks not listed here pass with their error cleared. The main rule
    ''' compares the trimmed Text length with MaxLength: a required box must be full, and an
    ''' optional one must be empty or full. Any exception, including a control that is not a
    ''' FlexMaskEditBox, is swallowed and gives False.
    ''' </summary>
    Public Shared Function checkmaskeditbox(ByVal mskctrl As Control, ByVal er As ErrorProvider, Optional ByVal visible As Boolean = True) As Boolean
        Dim returnValue As Boolean = True
        Try

            Dim ctrl As FlexMaskEditBox = DirectCast(mskctrl, FlexMaskEditBox)
            Dim result As Boolean = True

            If ctrl.Mask = "(###)###-####" Then

                If ctrl.Required = True Then
                    If visible = False Then
                        ' The Or sits outside the parentheses, so an all-zeros text fails even
                        ' when the box is disabled. If MaxLength were 10, a trimmed text of 7
                        ' characters would fail, and one of 10 would pass unless it were all
                        ' zeros.
                        If (((Trim(ctrl.Text).Length) < ctrl.MaxLength) And ctrl.Enabled = True) Or ctrl.Text = "0000000000" Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    Else
                        ' The check matches the hidden case, but the message separates a partly
                        ' filled box ("Invalid") from an empty one ("Required"). The box's own
                        ' Visible property is not tested for this mask.
                        If (((Trim(ctrl.Text).Length) < ctrl.MaxLength) And ctrl.Enabled = True) Or ctrl.Text = "0000000000" Then
                            If ((Trim(ctrl.Text).Length) > 0) Then
                                er.SetError(ctrl, "")
                                er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Invalid")
                                result = False
                            Else
                                er.SetError(ctrl, "")
                                er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                                result = False
                            End If
                        End If
                    End If
                Else
                    If visible = False Then
                        ' An optional box passes when empty. It fails only when it is partly
                        ' filled and enabled, or when it is all zeros.
                        If (Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True) Or ctrl.Text = "0000000000" Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    Else
                        If (Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True) Or ctrl.Text = "0000000000" Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Invalid")
                            result = False
                        End If
                    End If
                End If
            ElseIf ctrl.Mask = "##/##/####" Then

                ' MaskCharInclude is False for every read of Text in this branch and is set True
                ' at the end, whatever it was before; an exception in between leaves it False.
                ' validatedate cuts the text at fixed positions (month 1–2, day 3–4, year 5–8),
                ' leaving no room for separators.
                ctrl.MaskCharInclude = False
                Dim dtmsg As String = ""
                If ctrl.Required = True Then
                    If visible = False Then
                        If Trim(ctrl.Text) = "" And ctrl.Enabled = True Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        ElseIf Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        ElseIf ctrl.Enabled = True Then
                            dtmsg = validatedate(ctrl.Text)
                            ' In VB a Nothing string equals "", so both halves test the same
                            ' thing: any message from validatedate fails the box and becomes its
                            ' error text.
                            If dtmsg <> "" Or dtmsg <> Nothing Then
                                er.SetError(ctrl, "")
                                er.SetError(ctrl, dtmsg)
                                result = False
                            Else
                                result = True
                            End If
                        End If
                    Else
                        If Trim(ctrl.Text) = "" And ctrl.Enabled = True And ctrl.Visible = visible Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        ElseIf Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Invalid")
                            result = False
                        ElseIf ctrl.Enabled = True And ctrl.Visible = visible Then
                            dtmsg = validatedate(ctrl.Text)
                            If dtmsg <> "" Or dtmsg <> Nothing Then

                                er.SetError(ctrl, "")
                                er.SetError(ctrl, dtmsg)
                                result = False
                            Else
                                result = True
                            End If
                        End If
                    End If
                Else
                    If visible = False Then
                        ' Optional dates pass when empty, fail when partly filled, and are
                        ' validated only at full length.
                        If Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        ElseIf Trim(ctrl.Text).Length = ctrl.MaxLength And ctrl.Enabled = True Then
                            dtmsg = validatedate(ctrl.Text)
                            If dtmsg <> "" Or dtmsg <> Nothing Then
                                er.SetError(ctrl, "")
                                er.SetError(ctrl, dtmsg)
                                result = False
                            Else
                                result = True
                            End If
                        End If

                    Else
                        If Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        ElseIf Trim(ctrl.Text).Length = ctrl.MaxLength And ctrl.Enabled = True And ctrl.Visible = visible Then
                            dtmsg = validatedate(ctrl.Text)
                            If dtmsg <> "" Or dtmsg <> Nothing Then
                                er.SetError(ctrl, "")
                                er.SetError(ctrl, dtmsg)
                                result = False
                            Else
                                result = True
                            End If
                        End If
                    End If

                End If
                ' Runs after every path through the date checks, as long as nothing threw.
                ctrl.MaskCharInclude = True

            ElseIf ctrl.Mask = "###-##-####" Then

                ' Same rules as the first mask, with nine zeros as the refused value. Here visible
                ' only changes the wording of the optional-box message; the box's Visible property
                ' is never tested.
                If visible = False Then
                    If ctrl.Required = True Then
                        If (((Trim(ctrl.Text).Length) < ctrl.MaxLength) And ctrl.Enabled = True) Or ctrl.Text = "000000000" Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    Else
                        If (Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True) Or ctrl.Text = "000000000" Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    End If
                Else
                    If ctrl.Required = True Then
                        If (((Trim(ctrl.Text).Length) < ctrl.MaxLength) And ctrl.Enabled = True) Or ctrl.Text = "000000000" Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    Else
                        If (Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True) Or ctrl.Text = "000000000" Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Invalid")
                            result = False
                        End If
                    End If
                End If

            ElseIf ctrl.Mask = "####" Then

                ' Empty fails only when the box is required and enabled (visible is not tested),
                ' and only the exact text "0" is refused as zero.
                If Trim(ctrl.Text).Length = 0 And ctrl.Required = True And ctrl.Enabled = True Then
                    er.SetError(ctrl, "")
                    er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                    result = False
                ElseIf Trim(ctrl.Text) = "0" Then
                    er.SetError(ctrl, "")
                    er.SetError(ctrl, ctrl.ErrorMessage & " value can not be 0")
                    result = False
                End If

            ElseIf ctrl.Mask = "####-####-####-####" Then
                ' There is no all-zeros rule here: required boxes must be full, optional ones must
                ' be empty or full, and every message says "Field Is Required". With visible True,
                ' the box must also be Visible to fail.
                If visible = False Then
                    If ctrl.Required = True Then
                        If (Trim(ctrl.Text).Length < ctrl.MaxLength) And ctrl.Enabled = True Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If

                    Else
                        If (Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True) Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    End If
                Else
                    If ctrl.Required = True Then
                        If (Trim(ctrl.Text).Length < ctrl.MaxLength) And ctrl.Enabled = True And ctrl.Visible = visible Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If

                    Else
                        If (Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True And ctrl.Visible = visible) Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    End If
                End If

            ElseIf ctrl.Mask = "###.###.###.###" Then
                ' Same length rules and messages as the previous mask.
                If visible = False Then
                    If ctrl.Required = True Then
                        If (Trim(ctrl.Text).Length < ctrl.MaxLength) And ctrl.Enabled = True Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If

                    Else
                        If (Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True) Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    End If
                Else
                    If ctrl.Required = True Then
                        If (Trim(ctrl.Text).Length < ctrl.MaxLength) And ctrl.Enabled = True And ctrl.Visible = visible Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If

                    Else
                        If (Trim(ctrl.Text).Length > 0 And Trim(ctrl.Text).Length < ctrl.MaxLength And ctrl.Enabled = True And ctrl.Visible = visible) Then
                            er.SetError(ctrl, "")
                            er.SetError(ctrl, ctrl.ErrorMessage & " Field Is Required")
                            result = False
                        End If
                    End If
                End If

            Else
                ' Any other mask always passes: its error is cleared and result stays True.
                er.SetError(ctrl, "")
                result = result And returnValue


            End If
            ' Skipped when an exception occurs, so the function returns False without this call
            ' setting any error text.
            checkmaskeditbox = result
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Splits a month-day-year string by position and returns CheckDate's message, which is empty
    ''' when the date is acceptable. Short input gives short or empty parts: "0315" yields month
    ''' "03", day "15" and an empty year, so the result is "Please Enter Valid Year".
    ''' </summary>
    Public Shared Function validatedate(ByVal dt As String) As String
        Try
            ' dtarr(3) has four elements, 0 to 3; only the first three are filled and read.
            Dim dtarr(3), strMsg As String
            dtarr(0) = Mid(dt, 1, 2)
            dtarr(1) = Mid(dt, 3, 2)
            dtarr(2) = Mid(dt, 5, 4)
            strMsg = CheckDate(dtarr)
            Return strMsg
        Catch ex As Exception
            ' Throw rethrows with the original stack. Inside checkmaskeditbox, such an exception
            ' ends in its empty Catch, so the box returns False with no message.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns the first problem found, in this order: an empty part, a month outside 1–12, a day
    ''' outside 1–31, a year string out of range, an unparseable date, then a date outside the
    ''' bounds. An empty string means valid. Day 31 passes the range test for every month, so
    ''' "02312020" reaches TryParse, which rejects February 31 and gives "Date Is Invalid".
    ''' </summary>
    Private Shared Function CheckDate(ByVal dtarr As String()) As String
        Try
            If Trim(dtarr(0)) = "" Then
                Return "Please Enter Valid Month"
            End If
            If Trim(dtarr(1)) = "" Then
                Return "Please Enter Valid Date"
            End If
            If Trim(dtarr(2)) = "" Then
                Return "Please Enter Valid Year"
            End If
            ' CDbl throws on non-numeric text such as "ab", and the exception leaves through the
            ' Catch below. "00" converts to 0 and fails the month test.
            If CDbl(dtarr(0)) > 12 Or CDbl(dtarr(0)) <= 0 Then
                Return "Please Enter Valid Month"
            End If
            If CDbl(dtarr(1)) > 31 Or CDbl(dtarr(1)) <= 0 Then
                Return "Please Enter Valid Date"
            End If

            ' These are string comparisons. They order years correctly only when the part has four
            ' characters; a shorter year falls to the date test below.
            If dtarr(2) < "1753" Or dtarr(2) > "9998" Then
                Return "Please Enter Valid Year"
            End If


            ' The month/day/year string is parsed in the invariant (month-first) culture, whatever
            ' the machine's culture.
            Dim dtval As Date
            If Date.TryParse(dtarr(0) & "/" & dtarr(1) & "/" & dtarr(2), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dtval) = True Then
                ' Both ends are excluded: a date of exactly 1/1/1753 passes the year test but
                ' still fails here.
                If dtval <= #1/1/1753# Or dtval >= #12/31/9998# Then
                    Return "Date Value Should Be Between 1/1/1753 And 12/31/9998"
                End If
            Else
                Return "Date Is Invalid"
            End If

            Return ""
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' The children of a container without the error icons that Mono's ErrorProvider adds to it:
    ''' there SetError puts a window in the parent's Controls, so walking Controls while calling
    ''' SetError on each child would never end.
    ''' </summary>
    Private Shared Function FieldControls(ByVal parent As Control) As ArrayList
        ' A new list is returned, so later changes to parent.Controls do not affect a caller's
        ' loop over it.
        Dim list As New ArrayList
        For Each c As Control In parent.Controls
            ' A top-level type has no DeclaringType (Nothing), which IsNot the ErrorProvider type,
            ' so ordinary controls are kept; only types nested inside ErrorProvider are dropped.
            If c.GetType.DeclaringType IsNot GetType(ErrorProvider) Then list.Add(c)
        Next
        Return list
    End Function

    ''' <summary>
    ''' Walks up the parent chain from FocusControl to the top. Each time the parent is a TabPage,
    ''' that page is selected in its TabControl and the walk continues from the TabControl, so
    ''' nested tabs come forward from the innermost out: a box on page B inside page X selects B,
    ''' then X. The control itself is not focused here.
    ''' </summary>
    Public Shared Sub TabFocus(ByVal FocusControl As Control)
        Do Until IsNothing(FocusControl.Parent)
            If TypeOf FocusControl.Parent Is TabPage Then
                Dim tabPg As TabPage = DirectCast(FocusControl.Parent, TabPage)
                Dim tabCntrl As TabControl = DirectCast(tabPg.Parent, TabControl)
                tabCntrl.SelectedTab = tabPg
                FocusControl = tabCntrl
                ' Set on every step, so any control with a parent marks the search as done for
                ' this checkall run; a control with no parent leaves the flag unchanged.
                ControlFound = True
            Else
                FocusControl = FocusControl.Parent
                ControlFound = True
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Blanks the Text of direct children of Frm whose Name starts with "TXT_" in any case,
    ''' whatever their type. Controls inside panels or other containers are not reached.
    ''' </summary>
    Public Shared Sub ClearTextBoxes(ByVal Frm As Form)
        Dim c As Control
        Try
            c = New Control
            For Each c In Frm.Controls
                ' Names need at least four characters so that Substring(0, 4) does not throw.
                If c.Name.Length > 3 Then
                    If UCase(c.Name.Substring(0, 4)) = UCase("TXT_") Then
                        c.Text = ""
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as ClearTextBoxes for names starting with "CMB_". Setting Text blanks what the combo
    ''' shows and does not remove its items.
    ''' </summary>
    Public Shared Sub ClearCombos(ByVal Frm As Form)
        Dim c As Control
        Try
            c = New Control
            For Each c In Frm.Controls
                If c.Name.Length > 3 Then
                    If UCase(c.Name.Substring(0, 4)) = UCase("CMB_") Then
                        c.Text = ""
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs both name-based clears, combos first and then text boxes; they act on different names,
    ''' so the order does not change the result.
    ''' </summary>
    Public Shared Sub clearTextCombo(ByVal Frm As Form)
        ClearCombos(Frm)
        ClearTextBoxes(Frm)
    End Sub
    ''' <summary>
    ''' Checks or unchecks every item of each CheckedListBox directly on Frm; nested ones are not
    ''' reached.
    ''' </summary>
    Public Shared Sub CheckCheckListBoxes(ByVal Frm As Form, ByVal Flag_Check As Boolean)
        Dim c As Control
        c = New Control
        Try
            For Each c In Frm.Controls
                If TypeOf c Is CheckedListBox Then
                    CheckCheckListBox(DirectCast(c, CheckedListBox), Flag_Check)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Shared Sub CheckCheckListBox(ByVal ChkList As CheckedListBox, ByVal Flag_Check As Boolean)
        Dim i As Integer
        Try
            For i = 0 To ChkList.Items.Count - 1
                ' SetItemChecked with True checks item i and with False unchecks it; the loop
                ' covers every index.
                ChkList.SetItemChecked(i, Flag_Check)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same for ListViews directly on Frm, setting each item's Checked; this shows only on lists
    ''' that display check boxes.
    ''' </summary>
    Public Shared Sub CheckListViewBoxes(ByVal Frm As Form, ByVal Flag_Check As Boolean)
        Dim c As Control
        c = New Control
        Try
            For Each c In Frm.Controls
                If TypeOf c Is ListView Then
                    CheckListViewBox(DirectCast(c, ListView), Flag_Check)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Shared Sub CheckListViewBox(ByVal LstV As ListView, ByVal Flag_Check As Boolean)
        Dim i As Integer
        Try
            For i = 0 To LstV.Items.Count - 1
                LstV.Items(i).Checked = Flag_Check
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the list and adds one item per chosen row. With Active, only rows whose Active column
    ''' equals 1 are chosen, so the table needs that column; otherwise Select("") returns every row.
    ''' Sorted orders the items by their text.
    ''' </summary>
    Public Shared Sub FillCheckedListBox(ByVal lst As CheckedListBox, ByVal dt As DataTable, _
              ByVal valuemember As String, ByVal displaymember As String, _
                    Optional ByVal Active As Boolean = True, Optional ByVal Sorted As Boolean = True)

        Dim dr_Cryr As DataRow()
        Dim i As Integer

        Try

            lst.Items.Clear()
            lst.Sorted = Sorted
            If Active Then
                dr_Cryr = dt.Select("Active = 1")
            Else
                dr_Cryr = dt.Select("")
            End If
            For i = 0 To dr_Cryr.Length - 1
                ' Each item is the display column's value itself; no value-column data is stored
                ' with it, and ValueMember is set only after the items are added.
                lst.Items.Add(dr_Cryr(i)(displaymember))
            Next
            lst.ValueMember = valuemember

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Like FillCheckedListBox, but always sorted and not cleared first, so calling it twice adds
    ''' the rows twice.
    ''' </summary>
    Public Shared Sub FillListBox(ByVal lst As System.Windows.Forms.ListBox, ByVal dt As DataTable, _
               ByVal valuemember As String, ByVal displaymember As String, _
                     Optional ByVal Active As Boolean = True)

        Dim dr_Cryr As DataRow()
        Dim i As Integer

        Try

            lst.Sorted = True
            If Active Then
                dr_Cryr = dt.Select("Active = 1")
            Else
                dr_Cryr = dt.Select("")
            End If
            For i = 0 To dr_Cryr.Length - 1
                lst.Items.Add(dr_Cryr(i)(displaymember))
            Next
            lst.ValueMember = valuemember

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Fills a combo with items copied from rows rather than by data binding. The optional blank
    ''' entry comes first, then "All", then the non-blank display values of the chosen rows, and
    ''' Sorted reorders them by text. Rows are filtered by Active = 1 when Active is True and by
    ''' SearchFilter only when Active is False. SelectDistinct makes them distinct on the display
    ''' column when asked.
    ''' </summary>
    Public Shared Sub FillCombo(ByVal cmb As ComboBox, ByVal dt As DataTable, _
              ByVal valuemember As String, ByVal displaymember As String, _
                    Optional ByVal SelectedIndex As Boolean = True, _
                    Optional ByVal cmbstyle As ComboBoxStyle = ComboBoxStyle.DropDown, _
                    Optional ByVal Active As Boolean = True, Optional ByVal None As Boolean = False, _
                    Optional ByVal All As Boolean = False, Optional ByVal Distinct As Boolean = False, _
                    Optional ByVal sort As Boolean = True, Optional ByVal SearchFilter As String = "")

        Dim dr_Cryr As DataRow()
        Dim newds As New DataSet
        Dim i As Integer

        Try

            cmb.Items.Clear()

            If None = True Then
                cmb.Items.Add("")
            End If
            If sort = False Then
                cmb.Sorted = False
            Else
                cmb.Sorted = True
            End If
            If Active Then
                dr_Cryr = dt.Select("Active = 1")
            Else
                ' SearchFilter uses DataTable.Select filter syntax and is ignored whenever Active
                ' is True.
                If Trim(SearchFilter) <> "" Then
                    dr_Cryr = dt.Select(SearchFilter)
                Else
                    dr_Cryr = dt.Select("")
                End If
            End If

            If Distinct = True Then
                ' If SelectDistinct returns a DataSet with no tables, no rows are added, but the
                ' blank and "All" entries still are.
                newds = SelectDistinct(dr_Cryr, displaymember)
                If newds.Tables.Count > 0 Then
                    dr_Cryr = newds.Tables(0).Select("")
                Else
                    dr_Cryr = Nothing
                End If
            End If

            If All = True Then
                cmb.Items.Add("All")
            End If
            If IsNothing(dr_Cryr) = False Then
                For i = 0 To dr_Cryr.Length - 1
                    ' Convert.ToString turns DBNull into an empty string, so null and
                    ' whitespace-only display values are left out.
                    If Trim(Convert.ToString(dr_Cryr(i)(displaymember))).Length <> 0 Then
                        cmb.Items.Add(dr_Cryr(i)(displaymember))
                    End If
                Next
                ' With SelectedIndex True, only a DropDownList gets a selection: "All" when
                ' present, otherwise the first item. With False, the selection is cleared when
                ' there are items. This whole step is skipped when dr_Cryr is Nothing.
                If SelectedIndex Then
                    If cmb.DropDownStyle = ComboBoxStyle.DropDownList Then
                        If All = True Then
                            cmb.Text = "All"
                        ElseIf cmb.Items.Count > 0 Then
                            cmb.SelectedIndex = 0
                        End If
                    End If
                Else
                    If cmb.Items.Count > 0 Then
                        cmb.SelectedIndex = -1
                    End If
                End If
            End If
            cmb.SetComboWidth()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Binds the combo to the table, or to its DefaultView when sorting, instead of copying items,
    ''' so SelectedValue comes from p_str_ValueMember. The "All" and blank rows are added to the
    ''' caller's DataTable itself, so they stay there and are added again on each call with the same
    ''' table; their value column is left unset.
    ''' </summary>
    Public Shared Sub FillCombo(ByVal p_dt_ComboDataSource As DataTable, ByVal p_ctrl_Combo As ComboBox, _
                                     ByVal p_str_DisplayMember As String, ByVal p_str_ValueMember As String, _
                                     Optional ByVal p_bln_All As Boolean = False, _
                                     Optional ByVal p_bln_Sort As Boolean = True, _
                                     Optional ByVal p_cmb_style As ComboBoxStyle = ComboBoxStyle.DropDownList, _
                                     Optional ByVal p_bln_SelectedIndex As Boolean = True, Optional ByVal None As Boolean = False)

        Try
            If p_bln_All = True Then
                Dim t As DataRow = p_dt_ComboDataSource.NewRow()
                t(p_str_DisplayMember) = "All"
                p_dt_ComboDataSource.Rows.Add(t)
            End If
            If None = True Then
                Dim t As DataRow = p_dt_ComboDataSource.NewRow()
                t(p_str_DisplayMember) = ""
                p_dt_ComboDataSource.Rows.Add(t)
            End If

            If p_bln_Sort = True Then
                Dim p_dv_Source As New DataView
                ' DefaultView is the table's own shared view, so its Sort stays on the table for
                ' anything else using DefaultView; display values sort ascending.
                p_dv_Source = p_dt_ComboDataSource.DefaultView
                p_dv_Source.Sort = p_str_DisplayMember
                p_ctrl_Combo.DisplayMember = p_str_DisplayMember
                p_ctrl_Combo.ValueMember = p_str_ValueMember
                p_ctrl_Combo.DataSource = p_dv_Source
            Else
                p_ctrl_Combo.DisplayMember = p_str_DisplayMember
                p_ctrl_Combo.ValueMember = p_str_ValueMember
                p_ctrl_Combo.DataSource = p_dt_ComboDataSource
            End If
            If p_bln_SelectedIndex = True Then
                If p_ctrl_Combo.DropDownStyle = ComboBoxStyle.DropDownList Then
                    If p_bln_All = True Then
                        ' In a DropDownList, setting Text selects the item with that display text,
                        ' here the "All" row added above.
                        p_ctrl_Combo.Text = "All"
                    Else
                        If p_ctrl_Combo.Items.Count > 0 Then p_ctrl_Combo.SelectedIndex = 0
                    End If
                End If
            Else
                If p_ctrl_Combo.Items.Count > 0 Then
                    p_ctrl_Combo.SelectedIndex = -1
                End If
            End If
            p_ctrl_Combo.SetComboWidth()
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Removes every child of ctrl one at a time. Each pass of the Do loop removes Controls(0) and
    ''' jumps out of the For at once, so the index never runs past the shrinking collection; with no
    ''' children, the loop ends after one empty pass. ctrl.Parent is focused first and must not be
    ''' Nothing, since there is no error handling here.
    ''' </summary>
    Public Shared Sub ClearControls(ByVal ctrl As Control)
        ctrl.Parent.Focus()
        Do
            Dim i As Integer
            For i = 0 To ctrl.Controls.Count - 1
                ctrl.Controls.Remove(ctrl.Controls(i))
                GoTo NextPass
            Next
NextPass:
        Loop Until ctrl.Controls.Count = 0
    End Sub

    ''' <summary>
    ''' Instance method, so callers need a CTRL object. bln_flage True disables, and False enables,
    ''' every child except Buttons and Labels. Panels, GroupBoxes and TabPages are not changed
    ''' themselves but are walked through DisableSubControls. A TabControl is not treated as a
    ''' container here, so its own Enabled is set instead. Exceptions are rethrown to the caller.
    ''' </summary>
    Public Sub Disableall(ByVal frmname As Control, Optional ByVal bln_flage As Boolean = True)

        Dim ChildCrtl As Control
        Try
            For Each ChildCrtl In frmname.Controls
                If TypeOf ChildCrtl Is Panel Or TypeOf ChildCrtl Is GroupBox Or TypeOf ChildCrtl Is TabPage Then
                    DisableSubControls(ChildCrtl, bln_flage)
                ElseIf Not TypeOf ChildCrtl Is Button And Not TypeOf ChildCrtl Is Label And Not TypeOf ChildCrtl Is TabPage Then
                    ChildCrtl.Enabled = Not bln_flage
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same as Disableall, except that a UserControl is entered through DisableUserSubControls
    ''' instead of having its own Enabled set, so Buttons and Labels inside it stay as they are.
    ''' </summary>
    Public Sub DisableallUserControl(ByVal frmname As Control, Optional ByVal bln_flage As Boolean = True)
        Dim ChildCrtl As Control
        Try
            For Each ChildCrtl In frmname.Controls
                If TypeOf ChildCrtl Is Panel Or TypeOf ChildCrtl Is GroupBox Or TypeOf ChildCrtl Is TabPage Then
                    DisableSubControls(ChildCrtl, bln_flage)
                ElseIf TypeOf ChildCrtl Is UserControl Then
                    DisableUserSubControls(ChildCrtl, bln_flage)
                ElseIf Not TypeOf ChildCrtl Is Button And Not TypeOf ChildCrtl Is Label And Not TypeOf ChildCrtl Is TabPage Then
                    ChildCrtl.Enabled = Not bln_flage
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Applies the DisableSubControls rules to the children of one UserControl; a UserControl
    ''' nested inside it is switched as a whole.
    ''' </summary>
    Private Sub DisableUserSubControls(ByVal subctrl As Control, Optional ByVal bln_flage As Boolean = True)
        Dim childctrl As Control
        Try
            For Each childctrl In subctrl.Controls
                If TypeOf childctrl Is Panel Or TypeOf childctrl Is GroupBox Or TypeOf childctrl Is TabPage Then
                    DisableSubControls(childctrl, bln_flage)
                ElseIf Not TypeOf childctrl Is Button And Not TypeOf childctrl Is Label And Not TypeOf childctrl Is TabPage Then
                    childctrl.Enabled = Not bln_flage
                End If
            Next
        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Recursive, going as deep as Panels, GroupBoxes and TabPages nest; these containers are
    ''' walked, not switched.
    ''' </summary>
    Private Sub DisableSubControls(ByVal subctrl As Control, Optional ByVal bln_flage As Boolean = True)
        Dim childctrl As Control
        Try
            For Each childctrl In subctrl.Controls
                If TypeOf childctrl Is Panel Or TypeOf childctrl Is GroupBox Or TypeOf childctrl Is TabPage Then
                    DisableSubControls(childctrl, bln_flage)
                ElseIf Not TypeOf childctrl Is Button And Not TypeOf childctrl Is Label And Not TypeOf childctrl Is TabPage Then
                    childctrl.Enabled = Not bln_flage
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Replaces all columns from a flat list read in threes: header text, width in pixels,
    ''' alignment. For example, "Name", 120, HorizontalAlignment.Left, "Qty", 60,
    ''' HorizontalAlignment.Right gives two columns. Each value must already have the exact type,
    ''' since DirectCast on a boxed value does not convert (a width of 120L fails). A count that is
    ''' not a multiple of three runs past the array and throws, with no handler here.
    ''' </summary>
    Public Shared Sub ListViewMakeColumnHeaders(ByVal lvw As ListView, _
                                                ByVal ParamArray header_info() As Object)
        lvw.Columns.Clear()

        For i As Integer = header_info.GetLowerBound(0) To _
            header_info.GetUpperBound(0) Step 3
            lvw.Columns.Add(DirectCast(header_info(i), String), _
                DirectCast(header_info(i + 1), Integer), DirectCast(header_info(i + 2), HorizontalAlignment))
        Next i
    End Sub
    ''' <summary>
    ''' Sets Enabled on every item of the menu and, through EnableDisableContextMenuItems, on every
    ''' item of every submenu at any depth.
    ''' </summary>
    Public Shared Sub EnableDisableContextMenu(ByVal pMnu As ContextMenu, ByVal value As Boolean)
        Dim i As Integer
        For i = 0 To pMnu.MenuItems.Count - 1
            pMnu.MenuItems(i).Enabled = value
            If pMnu.MenuItems(i).MenuItems.Count > 0 Then
                EnableDisableContextMenuItems(pMnu.MenuItems(i), value)
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Recurses for each item that has its own submenu items, so nesting depth is unlimited.
    ''' </summary>
    Public Shared Sub EnableDisableContextMenuItems(ByVal pMnuItm As MenuItem, ByVal value As Boolean)
        Dim i As Integer
        For i = 0 To pMnuItm.MenuItems.Count - 1
            pMnuItm.MenuItems(i).Enabled = value
            If pMnuItm.MenuItems(i).MenuItems.Count > 0 Then
                EnableDisableContextMenuItems(pMnuItm.MenuItems(i), value)
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Same walk as EnableDisableContextMenu, setting Visible instead.
    ''' </summary>
    Public Shared Sub VisibleContextMenu(ByVal pMnu As ContextMenu, ByVal value As Boolean)
        Dim i As Integer
        For i = 0 To pMnu.MenuItems.Count - 1
            pMnu.MenuItems(i).Visible = value
            If pMnu.MenuItems(i).MenuItems.Count > 0 Then
                VisibleContextMenuItems(pMnu.MenuItems(i), value)
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Recursive partner of VisibleContextMenu, called once per submenu level.
    ''' </summary>
    Public Shared Sub VisibleContextMenuItems(ByVal pMnuItm As MenuItem, ByVal value As Boolean)
        Dim i As Integer
        For i = 0 To pMnuItm.MenuItems.Count - 1
            pMnuItm.MenuItems(i).Visible = value
            If pMnuItm.MenuItems(i).MenuItems.Count > 0 Then
                VisibleContextMenuItems(pMnuItm.MenuItems(i), value)
            End If
        Next i
    End Sub

End Class
