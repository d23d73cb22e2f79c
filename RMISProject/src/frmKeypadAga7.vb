' Shows and edits one node's parameter values, which are shared with frmBSAPMain, and writes
' changed ones to the field device. LoadKeypad puts the main form's values into textboxes named
' T1..T9 and its units into short-named labels. On Apply, each textbox is compared with its stored
' value, and the changed values are sent in batches of five over RMISMain.objComm. Then
' frmBSAPMain.SelectData re-reads the device and LoadKeypad shows the new values. Load sets
' common.ischild and the main window title, and FormClosing resets both.
Option Strict Off
Option Explicit On


Imports CommonControls
Imports System.Data.OleDb
Imports MSCommLib
Imports System.Threading
Imports RMISConstant
Public Class frmKeypadAga7

#Region "Button Click Event Section"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The main form is enabled again before closing, so it can take input once this keypad
        ' goes away.
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

#End Region

#Region "VARIABLE DECLARATION"
    ''' <summary>
    ''' The 200-sized arrays are index-by-parameter slots, but LoadKeypad points para_val, msd_val
    ''' and unit_str at frmBSAPMain's own arrays, so these fields read the main form's current data.
    ''' </summary>
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    ''' <summary>
    ''' Set on each Apply from the main form's count range; with start_count 10 and end_count 18 it
    ''' is 8, so positions 1 to 9 are compared.
    ''' </summary>
    Dim total_para As Integer
    Dim obj As New BSAP

#End Region

#Region "PARAMETER CHANGE FROM FACTORY"
    Private Sub frmKeypadAga7_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        common.ischild = False
    End Sub
    Private Sub frmKeyPadAga7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            common.ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            ' Rights are applied before the values load, so a user without keypad rights sees the
            ' data but cannot press Apply.
            set_right()
            LoadKeypad()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmKeyPadAga7_Load", Now)
        End Try


    End Sub
    Public Sub LoadKeypad()
        Try
            Dim d As Integer
            Dim c As Control
            ' Arrays are reference types, so these assignments share the main form's arrays
            ' instead of copying them.
            Me.para_val = frmBSAPMain.para_val
            Me.msd_val = frmBSAPMain.msd_val
            Me.unit_str = frmBSAPMain.unit_str

            For Each c In Me.TableLayoutPanel1.Controls
                If TypeOf c Is Textbox Then
                    ' The control name holds the parameter index after its first character, so
                    ' "T7" gives Mid 7 and shows para_val(7).
                    d = CInt(Mid(c.Name, 2))
                    c.Text = Me.para_val(d)
                End If
            Next
            For Each c In Me.TableLayoutPanel2.Controls
                If TypeOf c Is Textbox Then
                    d = CInt(Mid(c.Name, 2))
                    c.Text = Me.para_val(d)
                End If
            Next
            For Each c In Me.TableLayoutPanel1.Controls
                If TypeOf c Is Label Then
                    ' Only labels named with up to three characters, such as one letter and an
                    ' index, are treated as unit labels; longer-named labels keep their own text.
                    If Len(c.Name) <= 3 Then
                        d = CInt(Mid(c.Name, 2))
                        c.Text = Me.unit_str(d)
                    End If
                End If
            Next
            For Each c In Me.TableLayoutPanel2.Controls
                If TypeOf c Is Label Then
                    If Len(c.Name) <= 3 Then
                        d = CInt(Mid(c.Name, 2))
                        c.Text = Me.unit_str(d)
                    End If
                End If
            Next
        Catch ex As Exception
            ' The exception is rethrown, so Load, Apply or Auto logs it under its own method name.
            Throw
        End Try
    End Sub
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            Dim c As Control
            Dim k As Integer
            UseWaitCursor = True
            Me.Prg1.Visible = True
            Prg1.Value = 0
            ' The progress bar moves by 20 at each stage and wraps back to 0 when the next step
            ' would reach Maximum, so it cycles during long writes.
            Prg1.Value = Prg1.Value + 20
            Dim cnt As Integer = 0
            Dim l_res As String = ""
            Dim i As Integer
            Dim n_str(200) As String
            Dim change_cmd(200) As String
            Dim change_para(200) As String
            Dim rds_val(200) As String
            Dim j As Integer
            For Each c In Me.TableLayoutPanel1.Controls
                If TypeOf c Is Textbox Then
                    i = CInt(Mid(c.Name, 2))
                    n_str(i) = c.Text
                End If
            Next
            For Each c In Me.TableLayoutPanel2.Controls
                If TypeOf c Is Textbox Then
                    i = CInt(Mid(c.Name, 2))
                    n_str(i) = c.Text
                End If
            Next
            Me.total_para = frmBSAPMain.end_count - frmBSAPMain.start_count
            For k = 1 To Me.total_para + 1
                ' Only the stored value is trimmed, so textbox text that differs from it just by
                ' surrounding spaces still counts as a change.
                If n_str(k) <> CStr(Trim(Me.para_val(k))) Then
                    cnt = cnt + 1
                    ' Changes are packed from slot 0 up by j, so change_para and rds_val hold only
                    ' changed entries, with each value beside its msd_val.
                    change_cmd(j) = CStr(k)
                    change_para(j) = n_str(k)
                    rds_val(j) = msd_val(k)
                    j = j + 1
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            Dim n As Integer
            Dim l As Integer
            Dim m As Integer
            Dim num As Integer
            n = 5
            ' Nothing is sent when no value changed or there is no connection, and the textboxes
            ' keep their edits.
            If cnt <> 0 AndAlso common.connected = True Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    frmBSAPMain.trvNode.Enabled = False
                    ' Disabling the tree and pumping messages lets the screen update before the
                    ' blocking serial loop, so the user cannot switch nodes mid-write.
                    System.Windows.Forms.Application.DoEvents()
                    For k = 0 To cnt - 1 Step n
                        l = k
                        m = l + n
                        num = n
                        ' Batches hold n = 5 changes. With cnt = 7, the first pass has l = 0, m =
                        ' 5, and since 5 is not above 7, num stays 5. The second pass has l = 5, m
                        ' = 10, and 10 > 7 gives num = 2.
                        If m > cnt Then
                            num = cnt - l
                        End If

                        ' The wait happens before each request is sent and again before its reply
                        ' is read, which paces back-to-back batches.
                        Do Until Timer.wait_for_milli_seconds(common.wait_time)

                        Loop
                        ' The request is built from the packed arrays with the batch window l to m
                        ' and its real size num, so the last batch is not padded.
                        Dim write_req As String = obj.Write_Mul_value(CInt(BSAPCommon.slaveaddress), change_para, rds_val, 0, l, m, num)
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        common.LogGen(write_req, "Write Value from Msd address" & l & " TO " & m)
                        ' Reading Input before sending takes away whatever already sits in the
                        ' receive buffer, so the later read holds only what arrived after this
                        ' request.
                        Dim res As String = CStr(RMISMain.objComm.Input)
                        RMISMain.objComm.Output = write_req
                        Do Until Timer.wait_for_milli_seconds(common.wait_time)
                        Loop
                        res = ""
                        res = CStr(RMISMain.objComm.Input)
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        common.LogGen(res, "Write Reply")
                    Next
                    If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 20
                    ' Re-reading from the device means the keypad shows what the device now holds,
                    ' not what was typed.
                    frmBSAPMain.SelectData()
                    ' Reload and confirmation happen only while still connected after the re-read.
                    If common.connected = True Then
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        LoadKeypad()
                        MsgBox("Changed")
                    End If
                Else
                    If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 20
                    ' Answering No reloads the stored values, which throws away the edits.
                    LoadKeypad()


                End If
            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
        Prg1.Value = Prg1.Value + 20
        Prg1.Value = Prg1.Maximum
        Me.Prg1.Visible = False
        UseWaitCursor = False
        ' This runs after the Try on every path, including errors, so the tree and cursor are
        ' always restored.
        frmBSAPMain.trvNode.Enabled = True
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If common.connected = True Then
                UseWaitCursor = True
                Me.Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' Auto refreshes the device values without writing; when not connected the button
                ' does nothing.
                frmBSAPMain.SelectData()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadKeypad()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Me.Prg1.Visible = False
                UseWaitCursor = False
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Me.Prg1.Visible = False
            UseWaitCursor = False
        End Try
    End Sub
    ''' <summary>
    ''' The KeyPress handler filters each key against the textbox's current text, which is read
    ''' late-bound through sender because Option Strict is off.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, _
                             T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress
        Try
            Dim st() As Char = sender.text
            Dim len As Integer = sender.text.length
            Dim i As Integer
            Dim dpcnt As Integer
            Dim mincnt As Integer

            dpcnt = 0
            mincnt = 0

            ' The count covers the whole current text, so a second decimal point is refused even
            ' if the first one is selected for overwrite.
            For i = 0 To len - 1

                If st(i) = "." Then
                    dpcnt = dpcnt + 1
                End If

            Next

            For i = 0 To len - 1

                If st(i) = "-" Then
                    mincnt = mincnt + 1
                End If

            Next

            ' And binds tighter than Or, so this passes digits 0 to 9 or backspace (Asc 8)
            ' unchanged.
            If e.KeyChar.ToString() >= "0" And e.KeyChar.ToString() <= "9" Or Asc(e.KeyChar.ToString()) = 8 Then

            ElseIf e.KeyChar = "." Then
                If dpcnt >= 1 Then
                    ' Replacing the key character with an empty value keeps a second point out;
                    ' the minus sign is limited to one in the same way, at any position.
                    e.KeyChar = ""
                End If

            ElseIf e.KeyChar = "-" Then
                If mincnt >= 1 Then
                    e.KeyChar = ""
                End If

            Else
                ' Any other key, letters included, is refused the same way.
                e.KeyChar = ""

            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub set_right()
        ' Apply is disabled only when the user is neither an admin nor has keypad right "01";
        ' otherwise it stays as designed.
        If common.G_IsAdmin = False And common.Check_Right(common.G_Keypad, "01") = False Then
            Me.btnApply.Enabled = False
        End If
    End Sub
#End Region
End Class
