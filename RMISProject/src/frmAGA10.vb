' Shows read-only parameter values and units that it copies from frmBSAPMain's shared arrays into
' controls whose names end in an index number. On load it marks itself as the active child, adds
' its title to the main window and fills the controls. The Auto button calls
' frmBSAPMain.SelectData and then refills the controls, with the node tree disabled meanwhile.
' Closing clears the child flag and restores the main window title.
Imports System
Imports System.Windows.Forms.Control
Imports System.IO.Ports
Imports System.Data.DataTable
Imports CommonControls.Textbox
Imports CommonControls.Button
Imports CommonControls.MessageCls
Imports System.threading.thread
Public Class frmAGA10
    ''' <summary>
    ''' These starting arrays are replaced in LoadSOS by the arrays held on frmBSAPMain, so this
    ''' form then reads those same array objects.
    ''' </summary>
    Private para_val(200) As String
    Private msd_val(200) As String
    Private signal_name(200) As String
    Private unit_str(200) As String
    Private total_para As Integer
    Dim obj As New BSAP

    Private Sub frmAGA10_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ischild = False
        RMISMain.Text = "Remote Management Information System "
    End Sub

    Private Sub frmAGA10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text

            LoadSOS()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmTotalizer_Load", Now)
        End Try
    End Sub

    Sub LoadSOS()
        Try
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str
            For Each ctl As Control In Me.TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    Dim index As Integer
                    ' The digits after the first character of the control name select the array
                    ' slot. For example, "T7" gives Mid("T7", 2) = "7", which reads para_val(7). A
                    ' name with a non-numeric remainder makes CInt throw.
                    index = CInt(Mid(CStr(ctl.Name), 2))
                    ctl.Text = CStr(para_val(index))
                ElseIf TypeOf ctl Is CommonControls.Label Then
                    ' Only labels with names of three characters or fewer are treated as unit
                    ' labels. For example, "L11" reads unit_str(11), and longer label names are
                    ' left untouched.
                    If CInt(Len(CStr(ctl.Name))) <= 3 Then
                        Dim index As Integer
                        index = CInt(Mid(CStr(ctl.Name), 2))
                        ctl.Text = CStr(unit_str(index))
                    End If
                End If

            Next
        Catch ex As Exception
            ' Rethrows so the caller's handler logs the error under its own method name.
            Throw
        End Try
    End Sub

    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, _
                                                                                        T2.KeyPress, _
                                                                                        T3.KeyPress, _
                                                                                        T4.KeyPress, _
                                                                                        T5.KeyPress, _
                                                                                        T6.KeyPress, _
                                                                                        T7.KeyPress, _
                                                                                        T8.KeyPress, _
                                                                                        T9.KeyPress, _
                                                                                        T10.KeyPress, _
                                                                                        T11.KeyPress
        Try
            ' Replacing the typed character with Chr(0) discards every keypress, so T1 to T11 show
            ' values but can't be typed into.
            e.KeyChar = Chr(0)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            ' When not connected nothing is refreshed, but the tail below still restores the
            ' cursor and the tree.
            If connected = True Then
                Me.UseWaitCursor = True
                frmBSAPMain.trvNode.Enabled = False
                ' Pumps messages so the wait cursor and the disabled tree take effect before the
                ' SelectData call.
                Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0
                ' The bar advances in steps of 20 and wraps to 0 when the next step would reach
                ' Maximum. With Maximum 100 it shows 20, 40, 60, then jumps to 100.
                If (Prg1.Value + 20) >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                frmBSAPMain.SelectData()
                If (Prg1.Value + 20) >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                ' Refilling after SelectData shows whatever values frmBSAPMain's arrays now hold.
                LoadSOS()
                If (Prg1.Value + 20) >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20

                '****************
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False

                Me.UseWaitCursor = False
                '****************
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
        End Try

        ' Runs after both success and a logged exception, so the tree is always re-enabled.
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub


End Class
