' Fills a meter setup form from the shared para_val and sys_val arrays and handles its buttons,
' key input and rights. LoadPara copies values into text boxes matched by the number in each box's
' name, then turns strings of 0/1 characters into radio button choices. btnUpdate_Click calls
' frmmain.openMenu and then LoadPara behind a progress bar, and it logs anything LoadPara
' rethrows. The btnTLP handlers load the shared frmTLP instance with a point list and a target
' text box, then disable this form before showing it. Key filtering guards numeric boxes, the unit
' label follows the R4_6 choice, and set_right trims the form by user rights.
Imports System.IO.Ports
Imports System.Math
Imports System.Data.SqlClient 'Add 7 Jan

Imports System.Object

Imports CommonControls
Imports CommonLib

Partial Public Class frmMeterSetUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every on-screen field from para_val (plus two from sys_val). It rethrows instead of
    ''' logging, so a caller such as btnUpdate_Click must catch.
    ''' </summary>
    Public Sub LoadPara()
        Dim txtCtrl As Control
        Dim i As Integer
        Try

            For Each txtCtrl In TableLayoutPanel1.Controls
                If TypeOf txtCtrl Is Textbox Then
                    ' Mid from position 2 drops the leading letter, so a box named T15 gets
                    ' para_val(15). Every text box inside these containers must be a letter
                    ' followed only by digits, or CInt throws and the rethrow ends the whole load.
                    i = CInt(Mid(txtCtrl.Name, 2))
                    txtCtrl.Text = para_val(i)
                End If
            Next
            For Each txtCtrl In TableLayoutPanel2.Controls
                If TypeOf txtCtrl Is Textbox Then
                    i = CInt(Mid(txtCtrl.Name, 2))
                    txtCtrl.Text = para_val(i)
                End If
            Next
            For Each txtCtrl In TableLayoutPanel3.Controls
                If TypeOf txtCtrl Is Textbox Then
                    i = CInt(Mid(txtCtrl.Name, 2))
                    txtCtrl.Text = para_val(i)
                End If
            Next
            'FOR SMALL BOX
            For Each txtCtrl In GroupBox6.Controls
                If TypeOf txtCtrl Is Textbox Then
                    i = CInt(Mid(txtCtrl.Name, 2))
                    txtCtrl.Text = para_val(i)
                End If
            Next
            For Each txtCtrl In GroupBox32.Controls
                If TypeOf txtCtrl Is Textbox Then
                    i = CInt(Mid(txtCtrl.Name, 2))
                    txtCtrl.Text = para_val(i)
                End If
            Next
            ' These boxes are filled one by one, outside the container loops.
            T1.Text = para_val(1)
            T6.Text = para_val(6)
            T54.Text = para_val(54)
            For Each txtCtrl In GroupBox7.Controls
                If TypeOf txtCtrl Is Textbox Then
                    i = CInt(Mid(txtCtrl.Name, 2))
                    txtCtrl.Text = para_val(i)
                End If
            Next
            T45.Text = para_val(45)
            ' T44_1 and T44 both show para_val(44).
            T44_1.Text = para_val(44)
            T47.Text = para_val(47)
            T44.Text = para_val(44)
            T43_1.Text = para_val(43)
            If para_val(46) = 1 Then
                R46_1.Checked = True
            Else
                R46_0.Checked = True
            End If
            'Tab Contacts
            For Each txtCtrl In TabPage3.Controls
                If TypeOf txtCtrl Is Textbox Then
                    i = CInt(Mid(txtCtrl.Name, 2))
                    txtCtrl.Text = para_val(i)
                End If
            Next
            'Tab other meter
            Dim ctrl As Control
            ' Only text boxes one GroupBox deep are read on this tab and on TabPage7. Text boxes
            ' placed directly on the tab page are not filled.
            For Each txtCtrl In TabPage4.Controls
                If TypeOf txtCtrl Is GroupBox Then
                    For Each ctrl In txtCtrl.Controls
                        If TypeOf ctrl Is Textbox Then
                            i = CInt(Mid(ctrl.Name, 2))
                            ctrl.Text = para_val(i)
                        End If
                    Next
                End If

            Next

            For Each txtCtrl In TabPage7.Controls
                If TypeOf txtCtrl Is GroupBox Then
                    For Each ctrl In txtCtrl.Controls
                        If TypeOf ctrl Is Textbox Then
                            i = CInt(Mid(ctrl.Name, 2))
                            ctrl.Text = para_val(i)
                        End If
                    Next
                End If
            Next
            Dim a$
            ' para_val(2) is read as a string of 0/1 characters. In a radio name such as R2_1_0,
            ' the middle number equals 8 minus the character position, and the last digit is that
            ' character. Mid returns text, which VB converts for the comparison with 0.
            a = para_val(2)
            T10_15.Text = sys_val(10)
            T2_15.Text = sys_val(2)
            If Mid(a, 7, 1) = 0 Then
                R2_1_0.Checked = True
            Else
                R2_1_1.Checked = True
            End If
            If Mid(a, 6, 1) = 0 Then
                R2_2_0.Checked = True
            Else
                R2_2_1.Checked = True
            End If
            ' Positions 2 and 3 together pick one of four radios. For example, "0" then "1"
            ' selects R2_6_2, and "1" then "0" selects R2_6_1.
            If Mid(a, 2, 1) = 0 And Mid(a, 3, 1) = 0 Then
                R2_6.Checked = True
            ElseIf Mid(a, 2, 1) = 0 And Mid(a, 3, 1) = 1 Then
                R2_6_2.Checked = True
            ElseIf Mid(a, 2, 1) = 1 And Mid(a, 3, 1) = 0 Then
                R2_6_1.Checked = True
            ElseIf Mid(a, 2, 1) = 1 And Mid(a, 3, 1) = 1 Then
                R2_6_3.Checked = True
            End If
            If Mid(a, 4, 1) = 0 Then
                R2_4_0.Checked = True
            Else
                R2_4_1.Checked = True
            End If

            a = para_val(3)
            If Mid(a, 6, 1) = 0 Then

                R3_2_0.Checked = True
            Else
                R3_2_1.Checked = True
            End If
            T15.Text = para_val(15)
            If Mid(a, 1, 1) = 0 Then

                R3_7_0.Checked = True
            Else
                R3_7_1.Checked = True

            End If
            ' The R3_1 pair is set only when position 8 is not 0. When position 8 is 0, only
            ' R3_0_0 is checked and the R3_1 radios keep their earlier state.
            If Mid(a, 8, 1) = 0 Then

                R3_0_0.Checked = True
            ElseIf Mid(a, 7, 1) = 0 Then
                R3_1_0.Checked = True
            Else
                R3_1_1.Checked = True
            End If
            If Mid(a, 3, 1) = 0 Then

                R3_5_0.Checked = True
            Else
                R3_5_1.Checked = True
            End If

            ' A "1" at position 4 selects R3_4_1 and skips position 5 entirely. Otherwise position
            ' 5 picks R3_3_0 or R3_3_1.
            If Mid(a, 4, 1) = 1 Then

                R3_4_1.Checked = True
            ElseIf Mid(a, 5, 1) = 0 Then
                R3_3_0.Checked = True
            Else
                R3_3_1.Checked = True
            End If

            a = para_val(4)
            ' The mapping is reversed here: a 0 at position 2 checks R4_6_1. Checking either radio
            ' also fires R4_6_0_CheckedChanged, which relabels the unit.
            If Mid(a, 2, 1) = 0 Then
                R4_6_1.Checked = True
            Else
                R4_6_0.Checked = True
            End If
            If Mid(a, 3, 1) = 0 Then
                R4_5_0.Checked = True
            Else
                R4_5_1.Checked = True
            End If
            T22.Text = para_val(22)
            If Mid(a, 5, 1) = 0 Then
                R4_3_0.Checked = True
            Else
                R4_3_1.Checked = True
            End If
            If Mid(a, 6, 1) = 0 Then
                R4_2_0.Checked = True
            Else
                R4_2_1.Checked = True
            End If
            If Mid(a, 4, 1) = 0 Then
                R4_4_0.Checked = True
            Else
                R4_4_1.Checked = True
            End If
            If Mid(a, 7, 1) = 0 Then
                R4_1_0.Checked = True
            Else
                R4_1_1.Checked = True
            End If
            If Mid(a, 1, 1) = 0 Then
                R4_7_0.Checked = True
            Else
                R4_7_1.Checked = True
            End If

            ' Only the values 1 and 3 select a radio. Any other value leaves both R57 radios as
            ' they were.
            a = para_val(57)
            If a = 1 Then
                R57_1.Checked = True
            ElseIf a = 3 Then
                R57_3.Checked = True
            End If

            ' para 46 is set again here, and this time only the values 0 and 1 change the choice.
            ' Other values keep the result of the earlier If/Else, which checked R46_0.
            a = para_val(46)
            If a = 0 Then
                R46_0.Checked = True
            ElseIf a = 1 Then
                R46_1.Checked = True
            End If
            a = para_val(9)
            If a = 0 Then
                R9_0.Checked = True
            ElseIf a = 1 Then
                R9_1.Checked = True

            ElseIf a = 2 Then
                R9_2.Checked = True
            End If
            T8.Text = para_val(8)
            a = para_val(12)
            If a = 0 Then
                R12_0.Checked = True
            ElseIf a = 1 Then
                R12_1.Checked = True
            ElseIf a = 2 Then
                R12_2.Checked = True
            End If
            T11.Text = para_val(11)


            a = para_val(58)

            If a = 1 Then

                R58_1.Checked = True

            ElseIf a = 0 Then

                R58_0.Checked = True

            End If


            a = para_val(86)
            If Mid(a, 7, 1) = 0 Then
                R86_1_0.Checked = True
            Else
                R86_1_1.Checked = True

            End If

            '#4108

            a = para_val(54)

            ' T54 first received the raw para_val(54) and is overwritten here. The first "1" from
            ' the left decides the text. For example, "01000001" gives the low alarm text. With a
            ' "1" at position 2 but not at position 8, the raw value stays in the box.
            If Mid(a, 1, 1) = 1 Then
                T54.Text = "Manual Mode  Alarm Present"
            ElseIf Mid(a, 2, 1) = 1 Then
                If Mid(a, 8, 1) = 1 Then
                    T54.Text = "Low Alarm  Alarm Presnt"

                End If
            ElseIf Mid(a, 3, 1) = 1 Then
                T54.Text = "Flow Rate Register Dependancy  Alarm Present"
            ElseIf Mid(a, 4, 1) = 1 Then
                T54.Text = "Total Count Register Dependancy  Alarm Present"
            ElseIf Mid(a, 5, 1) = 1 Then
                T54.Text = ""
            ElseIf Mid(a, 6, 1) = 1 Then
                T54.Text = "High Alarm  Alarm Present"
            ElseIf Mid(a, 7, 1) = 1 Then

                T54.Text = ""
            Else
                T54.Text = ""
            End If

            ' unit() runs last, after every box and radio has been loaded.
            unit()


        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnTLP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTLP.Click
        Try


            ' ptCount matches how many para entries are filled. frm and txt pass this form and the
            ' box that is to receive the result.
            frmTLP.ptCount = 2
            ' The first point name follows the R2_1 radio chosen on screen, not the stored para
            ' value.
            If R2_1_0.Checked = True Then
                frmTLP.para(0) = "MVS"
            Else
                frmTLP.para(0) = "PIN"
            End If
            frmTLP.para(1) = "AIN"
            frmTLP.frm = Me
            frmTLP.txt = T48
            ' The form is disabled before the non-modal Show, so it takes no input; this handler
            ' never re-enables it.
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnTLP_Click", Now())
        End Try
    End Sub

    Private Sub btnTLP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTLP1.Click
        Try

            frmTLP.ptCount = 2
            frmTLP.para(0) = "MVS"
            frmTLP.para(1) = "AIN"
            frmTLP.frm = Me
            frmTLP.txt = T49
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnTLP1_Click", Now())
        End Try
    End Sub

    Private Sub btnTLP2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTLP2.Click
        Try

            frmTLP.ptCount = 2
            frmTLP.para(0) = "MVS"
            frmTLP.para(1) = "AIN"
            frmTLP.frm = Me
            frmTLP.txt = T50
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnTLP2_Click", Now())
        End Try
    End Sub
    Private Sub btnTLP3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTLP3.Click
        Try

            frmTLP.ptCount = 2
            frmTLP.para(0) = "MVS"
            frmTLP.para(1) = "AIN"
            frmTLP.frm = Me
            frmTLP.txt = T47
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnTLP3_Click", Now())
        End Try
    End Sub
    Private Sub btnTLP4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTLP4.Click
        Try

            ' This is the only picker with three points, so ptCount is 3 and para(2) is filled as
            ' well.
            frmTLP.ptCount = 3
            frmTLP.para(0) = "MVS"
            frmTLP.para(1) = "AIN"
            frmTLP.para(2) = "AGANEW"
            frmTLP.frm = Me
            frmTLP.txt = T59
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnTLP4_Click", Now())
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves both radios. Whichever one is checked decides between a per-volume and a
    ''' per-mass energy unit, and RocUsUnit chooses US or metric text.
    ''' </summary>
    Private Sub R4_6_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R4_6_0.CheckedChanged, R4_6_1.CheckedChanged
        Try
            If R4_6_0.Checked Then

                If Not RocUsUnit Then

                    lblTypeUnit.Text = "MJ/M3"

                Else
                    lblTypeUnit.Text = "BTU/CF"
                End If

            Else
                If Not RocUsUnit Then

                    lblTypeUnit.Text = "MJ/Kg"

                Else
                    lblTypeUnit.Text = "BTU/Lb"
                End If

            End If


        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "R4_6_0_CheckedChanged", Now())
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' Nothing refreshes while disconnected, but the code after the Try still restores the
            ' cursor and the tree.
            If connected = True Then
                Me.UseWaitCursor = True
                frmmain.trvNode.Enabled = False
                ' DoEvents lets the wait cursor and the disabled tree show before openMenu and
                ' LoadPara block the UI thread.
                Application.DoEvents()
                Me.Prg1.Visible = True
                Me.Prg1.Value = 0
                Me.Prg1.Value += 20
                frmmain.openMenu()
                ' This keeps the next +20 from going past Maximum, which would throw. For example,
                ' with Maximum 40 the value goes 20, then resets to 0, then goes to 20.
                If ((Me.Prg1.Value + 20) >= Me.Prg1.Maximum) Then
                    Me.Prg1.Value = 0
                End If
                Me.Prg1.Value += 20
                LoadPara()
                Me.Prg1.Value = Me.Prg1.Maximum
                Me.Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now())
        End Try
        ' This runs after both success and a logged error, so the tree is never left disabled.
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T42.KeyPress, T27.KeyPress, T11.KeyPress, T8.KeyPress, T13.KeyPress, T14.KeyPress, T20.KeyPress, T21.KeyPress, T51.KeyPress, T52.KeyPress, T53.KeyPress, T43.KeyPress, T45.KeyPress, T44_1.KeyPress, T83.KeyPress, T76.KeyPress, T75.KeyPress, T74.KeyPress, T73.KeyPress, T72.KeyPress, T71.KeyPress, T70.KeyPress, T65.KeyPress, T64.KeyPress, T63.KeyPress, T62.KeyPress, T61.KeyPress, T84.KeyPress, T77.KeyPress, T6.KeyPress, T24.KeyPress, T26.KeyPress, T25.KeyPress, T37.KeyPress, T36.KeyPress, T38.KeyPress, T39.KeyPress, T90.KeyPress, T85.KeyPress, T40.KeyPress, T41.KeyPress, T17.KeyPress, T16.KeyPress, T18.KeyPress, T19.KeyPress, T15.KeyPress, T22.KeyPress, T28.KeyPress, T29.KeyPress, T30.KeyPress, T31.KeyPress, T32.KeyPress, T33.KeyPress, T34.KeyPress, T35.KeyPress, T55.KeyPress, T56.KeyPress, T23.KeyPress, T68.KeyPress, T69.KeyPress, T81.KeyPress, T82.KeyPress, T78.KeyPress, T79.KeyPress, T80.KeyPress, T66.KeyPress, T67.KeyPress
        Try

            ' sender is used late-bound as the text box being typed into. The whole current text
            ' is scanned for existing "." and "-" characters.
            Dim a() As Char = sender.text
            Dim leng As Integer = sender.text.length
            Dim k As Integer
            Dim count As Integer = 0
            Dim countNeg As Integer = 0
            For k = 0 To leng - 1
                If a(k) = "." Then
                    count = count + 1
                End If
            Next
            For k = 0 To leng - 1
                If a(k) = "-" Then
                    countNeg = countNeg + 1
                End If
            Next

            ' Digits and backspace (code 8) always pass. A "." or "-" passes only if the text has
            ' none yet; for example, typing "." into "12.5" is refused.
            If ((e.KeyChar.ToString >= "0") And (e.KeyChar.ToString <= "9")) Or (Asc(e.KeyChar.ToString) = 8) Then
            ElseIf e.KeyChar = "." Then
                If count >= 1 Then
                    ' Setting KeyChar to Nothing turns the key into a null character, so the box
                    ' ignores it.
                    e.KeyChar = Nothing
                    Exit Sub
                End If
            ElseIf e.KeyChar = "-" Then
                If countNeg >= 1 Then
                    e.KeyChar = Nothing
                    Exit Sub
                End If
            Else
                e.KeyChar = Nothing
            End If

        Catch ex As Exception

            common.SystemErrorLog(ex, Me.Name, "textbox_validation", Now())
        End Try

    End Sub

    Private Sub set_right()

        ' Non-admins holding none of the rights "11", "01" or "10" for meter status lose the third
        ' tab.
        If ((G_IsAdmin = False) And ((common.Check_Right(common.G_MeterStatus, "11") = False) And (common.Check_Right(common.G_MeterStatus, "01") = False) And (common.Check_Right(common.G_MeterStatus, "10") = False))) Then
            ' RemoveAt shifts the tabs after it down by one, so later index-based access sees the
            ' new order.
            TabControlEX1.TabPages.RemoveAt(2)
        End If
        ' Right "01" alone decides whether a non-admin can use Apply.
        If ((G_IsAdmin = False) And (common.Check_Right(common.G_MeterStatus, "01") = False)) Then
            btnApply.Enabled = False
        End If
    End Sub
End Class
