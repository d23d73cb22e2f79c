' Lets the user view and edit a set of error-curve values held by frmBSAPMain, and write the
' changed ones back to the connected device. LoadCurve copies frmBSAPMain's arrays into this form
' and fills each numbered textbox from para_val. btnApply_Click compares the textboxes with
' para_val and sends the changed values in batches of five through RMISMain.objComm. After each
' batch it waits for a reply, using Timer1 to set TimeOut. On success it calls
' frmBSAPMain.SelectData and reloads the textboxes, so the form shows what the device now holds.
Option Explicit On

Imports CommonControls
Imports CommonLib.Timer
Imports RMISProject.BSAPCommon
Imports Microsoft.VisualBasic.CompilerServices

Public Class frmErrorCurve

    ''' <summary>
    ''' Indexed by the number in a textbox name, so T1..T20 use slots 1..20; LoadCurve replaces
    ''' these arrays with frmBSAPMain's arrays.
    ''' </summary>
    Private para_val(200) As String
    Private msd_val(200) As String
    Private signal_name(200) As String
    Private unit_str(200) As String
    Private total_para As Integer
    Dim obj As New BSAP
    ''' <summary>
    ''' Set only by Timer1_Tick; the reply loop in btnApply_Click polls it to stop waiting.
    ''' </summary>
    Private TimeOut As Boolean
    ''' <summary>
    ''' Re-entry guard: btnApply_Click calls DoEvents while it waits, so a second Apply click could
    ''' otherwise start a nested send.
    ''' </summary>
    Private applying As Boolean

    Private Sub frmErrorCurve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Undoes what frmErrorCurve_Load set on the main window title and on ischild.
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmErrorCurve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            set_right()
            LoadCurve()
            ' Timer1 limits how long btnApply_Click waits for each reply to wait_time.
            Timer1.Interval = CInt(wait_time)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmErrorCurve_Load", Now)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' Re-enables frmBSAPMain before closing this form.
            frmBSAPMain.Enabled = True
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
    End Sub

    Public Sub LoadCurve()
        Try
            Dim vLoop_tbl01 As Control
            Dim vLoop_tbl02 As Control
            Dim vIndex As Integer
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str
            For Each vLoop_tbl01 In TableLayoutPanel1.Controls
                If TypeOf vLoop_tbl01 Is Textbox Then
                    ' Mid from position 2 drops the leading letter, so "T7" gives index 7; a
                    ' textbox named without a number makes CInt throw, and the Throw below passes
                    ' that to the caller.
                    vIndex = CInt(Mid(vLoop_tbl01.Name, 2))
                    vLoop_tbl01.Text = para_val(vIndex)
                End If
            Next
            For Each vLoop_tbl02 In TableLayoutPanel2.Controls
                If TypeOf vLoop_tbl02 Is Textbox Then
                    vIndex = CInt(Mid(vLoop_tbl02.Name, 2))
                    vLoop_tbl02.Text = para_val(vIndex) 'Second column
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If applying Then Exit Sub
        applying = True
        Try
            Dim count As Integer
            Dim vIndex As Integer
            Dim Pcount As Integer
            Dim Error_Point() As String
            Dim Error_data() As String
            Dim Auth_data() As String
            Dim J As Integer
            Dim list_str, data_str As String
            Dim AddressA As Integer
            Dim AddressB As Integer
            Dim kk As Integer
            Dim Data_sent() As String
            Dim err_str As String

            ReDim Error_data(200)
            ReDim Data_sent(200)
            ReDim Auth_data(200)
            ReDim Error_Point(200)
            count = 0
            data_str = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' Progress idiom used throughout: add 20, but wrap to 0 first if that would reach
            ' Maximum; e.g. with Maximum 100, a value of 80 is reset to 0 and becomes 20.
            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            Dim vLoop_tbl01 As Control
            Dim vLoop_tbl02 As Control
            For Each vLoop_tbl01 In TableLayoutPanel1.Controls
                If TypeOf vLoop_tbl01 Is Textbox Then
                    vIndex = CInt(Mid(vLoop_tbl01.Name, 2))
                    Error_data(vIndex) = vLoop_tbl01.Text
                End If
            Next
            For Each vLoop_tbl02 In TableLayoutPanel2.Controls
                If TypeOf vLoop_tbl02 Is Textbox Then
                    vIndex = CInt(Mid(vLoop_tbl02.Name, 2))
                    Error_data(vIndex) = vLoop_tbl02.Text
                End If
            Next
            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' Slots 1 to total_para+1 are compared, so the range follows frmBSAPMain's start_count
            ' and end_count rather than the textbox count.
            total_para = frmBSAPMain.end_count - frmBSAPMain.start_count
            For vIndex = 1 To total_para + 1
                ' Only edited entries go out. They are packed from index 0 upward, e.g. if T3 and
                ' T8 changed, Data_sent(0) holds T3's text and Auth_data(0) holds msd_val(3), and
                ' slot 1 holds T8's. The stored value is trimmed but the typed text is not.
                If Error_data(vIndex) <> Trim(para_val(vIndex)) Then
                    count = count + 1
                    Error_Point(J) = CStr(vIndex)
                    Data_sent(J) = Error_data(vIndex)
                    Auth_data(J) = msd_val(vIndex)
                    J = J + 1
                End If
            Next
            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            Pcount = 5
            ' A nonzero count is True; with no changes, or when not connected, nothing is sent and
            ' only the progress bar is finished below.
            If count Then
                If connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmBSAPMain.trvNode.Enabled = False
                        System.Windows.Forms.Application.DoEvents()
                        Dim vStart1 As Integer
                        ' Batches of Pcount entries: with count 12, kk is 0, 5 and 10, and
                        ' AddressA is 5, 5 and then 12-10=2 because AddressB 15 exceeds 12.
                        For vStart1 = 0 To count - 1 Step Pcount
                            kk = vStart1
                            AddressB = vStart1 + Pcount
                            AddressA = Pcount
                            If AddressB > count Then
                                AddressA = count - kk
                            End If
                            ' Busy-waits until wait_for_milli_seconds(wait_time) returns True
                            ' before each request.
                            Do : Loop Until wait_for_milli_seconds(wait_time)
                            list_str = obj.Write_Mul_value(CInt(slaveaddress), Data_sent, Auth_data, 0, kk, AddressB, AddressA)
                            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20

                            LogGen(list_str, "Change Error Curve Request")
                            ' Whatever the port input holds is read and then discarded before the
                            ' request is written.
                            err_str = CStr(RMISMain.objComm.Input)
                            RMISMain.objComm.Output = list_str
                            err_str = ""
                            Me.TimeOut = False
                            Timer1.Start()
                            ' Polls with DoEvents until some reply text arrives or Timer1 fires;
                            ' the 250 ms pause and second read then pick up the rest of the reply.
                            Do While Len(err_str) <= 0 And Me.TimeOut = False
                                System.Windows.Forms.Application.DoEvents()
                                err_str = CStr(RMISMain.objComm.Input)
                            Loop
                            Do : Loop Until wait_for_milli_seconds(250)
                            err_str = err_str & RMISMain.objComm.Input
                            Me.TimeOut = False
                            Timer1.Stop()

                            LogGen(err_str, "Reply")
                            If Len(err_str) <= 0 Then
                                MsgBox("No reply from device")
                                ' Exit Try abandons the remaining batches and skips SelectData.
                                ' Execution still continues after End Try, so the progress bar,
                                ' cursor, tree and applying flag are restored.
                                Exit Try
                            End If
                            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                        Next
                        If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20

                        ' Refreshes frmBSAPMain's data from the device; LoadCurve then copies the
                        ' refreshed arrays in, provided the connection is still up.
                        frmBSAPMain.SelectData()
                        If connected Then
                            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            LoadCurve()
                            MsgBox("Changed")
                        End If
                    Else
                        If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' Declining reloads the stored values, discarding the user's edits.
                        LoadCurve()
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
        Prg1.Value = Prg1.Value + 20
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        System.Windows.Forms.Application.DoEvents()
        applying = False
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' Refreshes frmBSAPMain's data with CollectData(1, 32), then redisplays it;
                ' nothing happens when not connected.
                frmBSAPMain.CollectData(1, 32)
                If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadCurve()
                If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            ' Hides the progress bar and wait cursor here as well, because an exception skips the
            ' same lines in the Try block.
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Keystroke filter for all twenty value boxes. Setting KeyChar to Chr(0) swallows the key.
    ''' Digits and backspace always pass. A "." or "-" passes only if the box does not already
    ''' contain one. Position is not checked, so "-" can be typed after digits.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress
        Dim len As Integer
        Dim i As Integer
        Dim str As Char()
        Dim count As Integer
        Dim pcount As Integer
        Try
            str = CType(sender.text, Char())
            len = sender.text.length
            pcount = 0
            For i = 0 To len - 1
                If str(i) = "." Then
                    pcount = pcount + 1
                End If
            Next
            count = 0
            For i = 0 To len - 1
                If str(i) = "-" Then
                    count = count + 1
                End If
            Next

            ' And binds tighter than Or, so this reads (digit) Or backspace.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then
                Return
            Else
                If CStr(e.KeyChar) = "." Then
                    If pcount >= 1 Then
                        e.KeyChar = Chr(0)
                        Return
                    End If
                ElseIf CStr(e.KeyChar) = "-" Then
                    If count >= 1 Then
                        e.KeyChar = Chr(0)
                        Return
                    End If
                Else
                    e.KeyChar = Chr(0)
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub


    Private Sub set_right()
        ' Apply stays enabled for admins, or for users whose Check_Right for G_Curve with "01" is
        ' not False; the other buttons are unaffected.
        If Not G_IsAdmin And Check_Right(G_Curve, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stops the timer so it fires once per Start from btnApply_Click.
        Me.TimeOut = True
        Timer1.Stop()
    End Sub
End Class
