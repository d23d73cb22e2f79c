' A form that shows the stored parameters of one point, taken from the shared para_val array. On
' load it puts the node name in the RMISMain title, marks a child form as open, and shows or hides
' controls by product. It then calls LoadPara, which fills text boxes from para_val and turns the
' bit strings and codes in it into radio buttons and labels. Closing resets the title and the
' child flag. The Close button also re-enables frmmain.
Imports CommonControls
Imports RMISConstant

Partial Public Class frmPIValue
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds 102 slots, indexed 0 to 101, addressed by the number in each text box name. Because it
    ''' is Shared, one copy serves every instance, and it can be filled before the form opens.
    ''' </summary>
    Public Shared para_val(101) As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Re-enabling frmmain must happen before Close. The FormClosing handler does not do it.
        frmmain.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmPIValue_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        common.ischild = False
    End Sub

    Private Sub frmPIValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Pairs with FormClosing, which puts back the bare title and clears common.ischild.
            RMISMain.Text = "Remote Management Information System " & common.Node.Text
            TabControlEX1.SelectTab(0)
            common.ischild = True
            set_right()
            If common.Product = "FB107" Then
                Label9.Visible = True
                Label12.Visible = True
                T21.Visible = True
            Else
                Label9.Visible = False
                Label12.Visible = False
                T21.Visible = False
            End If

            If common.Product = "FB407" Then
                GroupBox8.Visible = True
            Else
                GroupBox8.Visible = False
            End If

            ' The Then branch is empty on purpose. For FB107, FB103 and FB104, Label20 and C4 keep
            ' their designer visibility; every other product hides them.
            If common.Product = "FB107" Or common.Product = "FB103" Or common.Product = "FB104" Then
            Else
                Label20.Visible = False
                C4.Visible = False
            End If

            ' Runs after the visibility changes, so hidden controls are still filled. Any error it
            ' rethrows is logged below under this Load handler's name.
            LoadPara()

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmPIValue_Load", Now)
        End Try
    End Sub


    Private Sub R22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R22.CheckedChanged
        Try
            ' R20, R21 and R22 act as one group. R22 enables only T121, and either of the other
            ' two enables only T12. LoadPara checks one of them from para_val(2), which fires
            ' these handlers and sets which box is editable.
            If R22.Checked Then
                T121.Enabled = True
                T12.Enabled = False
            Else
                T121.Enabled = False
                T12.Enabled = True
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "R22_CheckedChanged", Now)
        End Try
    End Sub

    Private Sub R20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R20.CheckedChanged
        Try
            If R20.Checked Then
                T12.Enabled = True
                T121.Enabled = False
            Else
                T12.Enabled = False
                T121.Enabled = True
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "R20_CheckedChanged", Now)
        End Try
    End Sub

    Private Sub R21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R21.CheckedChanged
        Try
            If R21.Checked Then
                T12.Enabled = True
                T121.Enabled = False
            Else
                T12.Enabled = False
                T121.Enabled = True
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "R21_CheckedChanged", Now)
        End Try
    End Sub

    Sub LoadPara()
        Dim ctrl As Control
        Dim i As Integer
        Dim hxstr As String

        Try
            ' Each text box name is one letter followed by an index. For example, "T15" gives
            ' Mid(name, 2) = "15", so it shows para_val(15). A name whose index is not a number
            ' from 0 to 101 ends LoadPara with an exception.
            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf ctrl Is Textbox Then
                    i = CInt(Mid(ctrl.Name, 2))
                    ctrl.Text = para_val(i)
                End If
            Next
            For Each ctrl In TableLayoutPanel3.Controls
                If TypeOf ctrl Is Textbox Then
                    i = CInt(Mid(ctrl.Name, 2))
                    ctrl.Text = para_val(i)
                End If
            Next

            ' The stored value is in twentieths. A raw "100" displays as 5.
            T5.Text = Val(T5.Text) / 20
            T6.Text = para_val(6)
            T121.Text = para_val(12)

            hxstr = para_val(14)

            ' para_val(14) is a string of 0/1 flags read by position. Character 1 selects R1471 or
            ' R1470, character 4 selects R1441 or R1440, and character 5 selects R1431 or R1430.
            If Mid(hxstr, 1, 1) = 1 Then
                R1471.Checked = True
            Else
                R1470.Checked = True
            End If

            If Mid(hxstr, 4, 1) = 1 Then
                R1441.Checked = True
            Else
                R1440.Checked = True
            End If

            ' Characters 2 and 3 are read as one two-bit code: 00 gives R14, 01 gives R142, 10
            ' gives R141 and 11 gives R143.
            If Mid(hxstr, 2, 1) = 0 And Mid(hxstr, 3, 1) = 0 Then
                R14.Checked = True
            ElseIf Mid(hxstr, 2, 1) = 0 And Mid(hxstr, 3, 1) = 1 Then
                R142.Checked = True
            ElseIf Mid(hxstr, 2, 1) = 1 And Mid(hxstr, 3, 1) = 0 Then
                R141.Checked = True
            ElseIf Mid(hxstr, 2, 1) = 1 And Mid(hxstr, 3, 1) = 1 Then
                R143.Checked = True
            End If


            If Mid(hxstr, 5, 1) = 1 Then
                R1431.Checked = True
            Else
                R1430.Checked = True
            End If

            hxstr = para_val(3)
            ' A code other than 0, 1 or 2 leaves every R3x button unchanged.
            If hxstr = 0 Then
                R30.Checked = True
            ElseIf hxstr = 1 Then
                R31.Checked = True
            ElseIf hxstr = 2 Then
                R32.Checked = True
            End If

            hxstr = para_val(2)
            If hxstr = 0 Then
                R20.Checked = True
            ElseIf hxstr = 1 Then
                R21.Checked = True
            ElseIf hxstr = 2 Then
                R22.Checked = True
            End If

            hxstr = para_val(4)
            ' Each raw step is worth 5.61/255 = 0.022. For example, raw 2 gives 0.044 and shows
            ' ".050", and raw 45 gives 0.99 and shows "1.000". A result not in this list leaves C4
            ' as it was.
            hxstr = hxstr * 5.61 / 255
            If hxstr = 0 Then
                C4.Text = "None"
            ElseIf hxstr = 0.022 Then
                C4.Text = ".025"
            ElseIf hxstr = 0.044 Then
                C4.Text = ".050"
            ElseIf hxstr = 0.066 Then
                C4.Text = ".075"
            ElseIf hxstr = 0.11 Then
                C4.Text = ".100"
            ElseIf hxstr = 0.154 Then
                C4.Text = ".150"
            ElseIf hxstr = 0.198 Then
                C4.Text = ".200"
            ElseIf hxstr = 0.33 Then
                C4.Text = ".300"
            ElseIf hxstr = 0.506 Then
                C4.Text = ".500"
            ElseIf hxstr = 0.99 Then
                C4.Text = "1.000"
            ElseIf hxstr = 1.496 Then
                C4.Text = "1.500"
            ElseIf hxstr = 2.002 Then
                C4.Text = "2.000"
            ElseIf hxstr = 2.508 Then
                C4.Text = "2.500"
            ElseIf hxstr = 2.992 Then
                C4.Text = "3.000"
            ElseIf hxstr = 3.498 Then
                C4.Text = "3.500"
            ElseIf hxstr = 4.004 Then
                C4.Text = "4.000"
            ElseIf hxstr = 4.51 Then
                C4.Text = "4.500"
            ElseIf hxstr = 4.994 Then
                C4.Text = "5.000"
            End If

            hxstr = para_val(15)

            ' The first flag set, counted from the left, decides the text. Character 1 (Manual
            ' Mode) outranks all later flags. Character 3 and the no-flag case both show blank.
            If Mid(hxstr, 1, 1) = 1 Then
                T15.Text = "Manual Mode"
            ElseIf Mid(hxstr, 2, 1) = 1 Then
                T15.Text = "Point Fail"
            ElseIf Mid(hxstr, 3, 1) = 1 Then
                T15.Text = ""
            ElseIf Mid(hxstr, 4, 1) = 1 Then
                T15.Text = "Rate Alarm"
            ElseIf Mid(hxstr, 5, 1) = 1 Then
                T15.Text = "High High Alarm"
            ElseIf Mid(hxstr, 6, 1) = 1 Then
                T15.Text = "High Alarm"
            ElseIf Mid(hxstr, 7, 1) = 1 Then
                T15.Text = "Low Low Alarm"
            ElseIf Mid(hxstr, 8, 1) = 1 Then
                T15.Text = "Low Alarm"
            Else
                T15.Text = ""
            End If

            ' Converts the whole status string, not only the flag chosen above.
            T151.Text = obj.bin_to_dec(hxstr, 128)

            ' Only FB407 has this selection, matching GroupBox8, which is shown only for that
            ' product.
            If common.Product = "FB407" Then
                hxstr = para_val(20)
                If hxstr = "0" Then
                    R200.Checked = True
                ElseIf hxstr = "1" Then
                    R201.Checked = True
                ElseIf hxstr = "2" Then
                    R202.Checked = True
                ElseIf hxstr = "3" Then
                    R203.Checked = True
                End If
            End If

        Catch ex As Exception
            ' Rethrows so the caller's handler logs the error.
            Throw
        End Try
    End Sub


End Class
