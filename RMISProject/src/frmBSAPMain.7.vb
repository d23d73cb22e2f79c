' Fills a monitoring form's text boxes and unit labels from the para_val and unit_str arrays,
' embeds child forms in a panel, and works out which register address ranges to request for a tag.
' PanelShow maps each control to an array slot through the number in the control's name, choosing
' panels and slots by BSAPCommon.AgaType. Collect_StartAddress reads parameter rows for the
' current aga, tag, refno and Bristol type, sorts their addresses, and packs them into start/count
' runs in start_add_reg, counted by No_Of_Req. Timer1 raises the Mon event once per start, while
' Timer2 only sets the TimeOut flag.
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.Linq
Imports Microsoft.VisualBasic
Imports System.Threading


Partial Public Class frmBSAPMain
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Only AgaType "7", "9" and "3" change panel visibility and the lblDP caption; any other value
    ''' leaves both as they were.
    ''' </summary>
    Public Sub PanelShow()
        Try
            Dim Ctr As Control
            Dim index As Integer
            If (BSAPCommon.AgaType = "7" Or BSAPCommon.AgaType = "9") Then
                Me.TableLayoutPanel6.Visible = True
                Me.TableLayoutPanel7.Visible = True
                If BSAPCommon.AgaType = "7" Then
                    lblDP.Text = "Frequency"
                ElseIf BSAPCommon.AgaType = "9" Then
                    lblDP.Text = "USM Uncorr Flow"
                End If
            ElseIf BSAPCommon.AgaType = "3" Then
                Me.TableLayoutPanel6.Visible = False
                Me.TableLayoutPanel7.Visible = False
                lblDP.Text = "DP Live"
            End If

            ' The bar goes back to zero only when it is exactly full, so the steps of 5 keep
            ' cycling across repeated refreshes.
            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5
            For Each Ctr In Me.TableLayoutPanel1.Controls
                If TypeOf Ctr Is TextBox Then
                    ' The slot comes from the control's name after its first character, so "T15"
                    ' reads para_val(15); a name whose tail is not numeric makes CInt throw, and
                    ' the Catch rethrows it.
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = para_val(index)
                End If
            Next

            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5
            For Each Ctr In Me.TableLayoutPanel2.Controls
                If TypeOf Ctr Is TextBox Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = para_val(index)
                End If
            Next

            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5
            For Each Ctr In Me.TableLayoutPanel3.Controls
                If TypeOf Ctr Is TextBox Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = para_val(index)
                End If
            Next
            For Each Ctr In Me.TableLayoutPanel4.Controls
                If TypeOf Ctr Is TextBox Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = para_val(index)
                End If
            Next
            For Each Ctr In Me.TableLayoutPanel5.Controls
                If TypeOf Ctr Is TextBox Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = para_val(index)
                End If
            Next
            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5

            For Each Ctr In Me.TableLayoutPanel1.Controls
                ' The length limit keeps only labels named by one letter plus at most two digits,
                ' such as "L15"; longer label names are never given a unit.
                If TypeOf Ctr Is CommonControls.Label AndAlso Len(Ctr.Name) <= 3 Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = unit_str(index)
                End If

            Next

            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5
            For Each Ctr In Me.TableLayoutPanel2.Controls
                If TypeOf Ctr Is CommonControls.Label AndAlso Len(Ctr.Name) <= 3 Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = unit_str(index)
                End If
            Next


            For Each Ctr In Me.TableLayoutPanel3.Controls
                If TypeOf Ctr Is CommonControls.Label AndAlso Len(Ctr.Name) <= 3 Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = unit_str(index)
                End If
            Next
            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5
            For Each Ctr In Me.TableLayoutPanel4.Controls
                If TypeOf Ctr Is CommonControls.Label AndAlso Len(Ctr.Name) <= 3 Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = unit_str(index)
                End If
            Next

            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5
            For Each Ctr In Me.TableLayoutPanel5.Controls
                If TypeOf Ctr Is CommonControls.Label AndAlso Len(Ctr.Name) <= 3 Then
                    index = CInt(Mid(Ctr.Name, 2))
                    Ctr.Text = unit_str(index)
                End If
            Next

            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5
            If (BSAPCommon.AgaType = "7" Or BSAPCommon.AgaType = "9") Then
                ' T3 and L3 are filled directly from slot 15 rather than through the panel loops.
                Me.T3.Text = para_val(15)
                Me.L3.Text = unit_str(15)
                For Each Ctr In Me.TableLayoutPanel6.Controls
                    If TypeOf Ctr Is TextBox Then
                        index = CInt(Mid(Ctr.Name, 2))
                        Ctr.Text = para_val(index)
                    End If
                Next
                For Each Ctr In Me.TableLayoutPanel7.Controls
                    If TypeOf Ctr Is TextBox Then
                        index = CInt(Mid(Ctr.Name, 2))
                        Ctr.Text = para_val(index)
                    End If
                Next

                For Each Ctr In Me.TableLayoutPanel6.Controls
                    ' Panel 6 allows four-character names, so a label such as "L174" takes
                    ' unit_str(174).
                    If TypeOf Ctr Is CommonControls.Label AndAlso Len(Ctr.Name) <= 4 Then
                        index = CInt(Mid(Ctr.Name, 2))
                        Ctr.Text = unit_str(index)
                    End If
                Next

                For Each Ctr In Me.TableLayoutPanel7.Controls
                    If TypeOf Ctr Is CommonControls.Label AndAlso Len(Ctr.Name) <= 3 Then
                        index = CInt(Mid(Ctr.Name, 2))
                        Ctr.Text = unit_str(index)
                    End If
                Next

                Me.T174.Text = para_val(174)
                Me.T175.Text = para_val(175)

            ElseIf BSAPCommon.AgaType = "3" Then
                ' For AgaType "3" the same two boxes show slots 185 and 186 instead of 174 and
                ' 175.
                Me.T174.Text = para_val(185)
                Me.T175.Text = para_val(186)
            End If
            If BSAPCommon.AgaType = "9" Then
                ' Applied after the "7"/"9" block, so for type "9" slot 20 replaces the slot 15
                ' value in T3 and L3.
                Me.T3.Text = para_val(20)
                Me.L3.Text = unit_str(20)

            End If
            If Me.prg.Value = Me.prg.Maximum Then

                Me.prg.Value = 0
            End If
            Me.prg.Value += 5
            Dim hr, min, sec As String
            ' A single-character value gets a leading zero, so "7" becomes "07"; any longer value
            ' is used as it is.
            If Len(para_val(32)) = 1 Then
                sec &= "0" & para_val(32)
            Else
                sec = para_val(32)
            End If
            If Len(para_val(31)) = 1 Then
                min &= "0" & para_val(31)
            Else
                min = para_val(31)
            End If

            If Len(para_val(30)) = 1 Then
                hr &= "0" & para_val(30)
            Else
                hr = para_val(30)
            End If


            ' The date is built from slots 29, 28 and 27 in that order, joined with slashes, and
            ' then the padded time.
            Me.Time.Text = para_val(29) & "/" & para_val(28) & "/" & para_val(27) & " " & hr & ":" & min & ":" & sec

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raises Mon on the UI thread, then re-enables trvNode whether or not a handler failed,
    ''' because errors are logged rather than raised.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try
            ' Stopping the timer first makes each start produce a single Mon event.
            Timer1.Stop()
            Timer1.Enabled = False
            RaiseEvent Mon()

        Catch ex As Exception
            Common.SystemErrorLog(ex, Me.Name, "Timer1_Tick", Now)
        End Try
        trvNode.Enabled = True
        ' Lets pending window messages, such as repaints, run before the tick returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' One handler serves every text box listed here, so a change to it changes keyboard input for
    ''' all of them.
    ''' </summary>
    Private Sub T93_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T104.KeyPress, T101.KeyPress, T100.KeyPress, T1.KeyPress, T2.KeyPress, T3.KeyPress, T5.KeyPress _
        , T7.KeyPress, T17.KeyPress, T19.KeyPress, T88.KeyPress, T89.KeyPress, T9.KeyPress, T93.KeyPress, T94.KeyPress, T95.KeyPress, T92.KeyPress
        Try
            e.KeyChar = ""
            If e.KeyChar = "DEL" Then
                e.KeyChar = ""
            End If

        Catch ex As Exception
            ' Errors are only logged, so a keystroke never crashes the form.
            Common.SystemErrorLog(ex, Me.Name, "T93_KeyPress", Now)
        End Try


    End Sub


    ''' <summary>
    ''' Embeds a form in PnlLoad, with obj accessed late bound.
    ''' </summary>
    Private Sub FormShow(ByRef obj As Object)
        Try
            PnlLoad.Visible = True
            ' A Windows Forms form must stop being top-level before it can be added to another
            ' control's Controls collection, so this comes before the Add.
            obj.toplevel = False
            PnlLoad.Controls.Add(obj)
            obj.Dock = DockStyle.Fill
            ' Bringing the form to the front keeps it above anything already docked in PnlLoad.
            obj.BringToFront()
            obj.Show()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub set_right()
        If (common.G_IsAdmin = False And common.Check_Right(common.G_ArchiveStatus, "1") = False) Then
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Acts as a one-shot timeout: the flag is set once and the timer stops, so it must be
        ' restarted before it can fire again.
        TimeOut = True
        Timer2.Stop()
    End Sub

    Sub Collect_StartAddress(ByVal tag As Integer)
        Try
            Dim ds As DataSet
            Dim i As Integer
            Dim j As Integer
            Dim temp As Integer
            Dim temp_node As String
            Dim last_add As Integer

            ' Matches rows on the current AgaType, the tag, the form's refno and
            ' BSAPCommon.BristolType.
            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = " & CInt(BSAPCommon.AgaType) & " and SubTag=" & tag & " and refno = " & refno & " and fk_bristolTypeId=" & BSAPCommon.BristolType & "", "address")

            ' The count is one more than the row count because the arrays below are 1-based; with
            ' no rows it is 1, no runs are built, and No_Of_Req stays 0.
            NumOfAddress = ds.Tables(0).Rows.Count + 1

            'To sort the addresses in the same refno 
            For i = 1 To ds.Tables(0).Rows.Count
                ' SortArray and IndexArray are filled in step so that each address keeps its
                ' viewindex.
                SortArray(i) = ds.Tables(0).Rows(i - 1)("Address")
                IndexArray(i) = ds.Tables(0).Rows(i - 1)("viewindex")
            Next
            ' Exchange sort into ascending order; each swap moves the viewindex too, so
            ' IndexArray(i) still belongs to SortArray(i).
            For i = 1 To NumOfAddress - 1
                For j = i To NumOfAddress - 1
                    If SortArray(i) > SortArray(j) Then
                        'sorting address
                        temp = SortArray(i)
                        SortArray(i) = SortArray(j)
                        SortArray(j) = temp
                        'sorting view index
                        temp_node = IndexArray(i)
                        IndexArray(i) = IndexArray(j)
                        IndexArray(j) = temp_node
                    End If
                Next
            Next
            i = 1
            No_Of_Req = 0
            While i < NumOfAddress
                No_Of_Req += 1
                ' Column 1 holds the run's first address and column 2 holds how many consecutive
                ' addresses follow it.
                start_add_reg(No_Of_Req, 1) = SortArray(i)
                last_add = SortArray(i)
                j = 0
                While i < NumOfAddress
                    ' A run grows while each address is one more than the last; for 10, 11, 12, 20
                    ' this gives (10, 3) and (20, 1) with No_Of_Req = 2.
                    If SortArray(i) = last_add Then
                        j += 1
                        ' A repeated address does not equal last_add, so it starts a new run: 10,
                        ' 10, 11 gives (10, 1) and (10, 2).
                        last_add += 1
                        i += 1
                    Else
                        start_add_reg(No_Of_Req, 2) = j
                        Exit While
                    End If
                End While
                start_add_reg(No_Of_Req, 2) = j

            End While

            ' Refno 1 reads from ParaDt and refno 2 from ParaDt55; for any other refno ParaDr
            ' keeps its earlier rows.
            If refno = 1 Then
                ParaDr = ParaDt.Select("(SubTag=" & tag & ") and Refno=" & refno & "")
            ElseIf refno = 2 Then
                ParaDr = ParaDt55.Select("(SubTag=" & tag & ") and Refno=" & refno & "")

            End If

            getListNoTele()
        Catch ex As Exception
            Throw
        End Try
    End Sub


End Class
