' Event handlers for the PID form. Two buttons set up the shared frmTLP form with one parameter
' code and a target text box, then disable this form and show it. The update button reloads the
' main menu and this form's parameters while a progress bar moves and the tree view is locked. A
' key filter limits many text boxes to signed decimal input. A rights check and a radio-button
' handler set which controls are enabled or visible.
Partial Public Class frmPID
    Inherits System.Windows.Forms.Form

    Private Sub btnTLP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP2.Click
        Try
            ' The count, parameter code, owner form and target text box are all set before Show,
            ' so frmTLP has them when it opens.
            frmTLP.ptCount = 1
            frmTLP.para(0) = "AOU"
            frmTLP.frm = Me
            frmTLP.txt = Me.T26
            Me.Enabled = False
            frmTLP.Show()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP2_Click", Now)
        End Try
    End Sub
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' When not connected nothing reloads, but the lines after the Try block still restore
            ' the cursor and re-enable the tree view.
            If connected = True Then
                UseWaitCursor = True
                frmmain.trvNode.Enabled = False
                Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmmain.openMenu()
                ' Keeps the second step inside the bar's range: with Maximum 40 the value is
                ' already 20, 20+20 >= 40, so it resets to 0 and ends at 20.
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadPara()
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
        End Try
        ' These lines run after success and after a logged exception, so the tree view is never
        ' left disabled.
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub
    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T3.KeyPress, T4.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T28.KeyPress, T29.KeyPress, T31.KeyPress
        Try
            Dim i, j, k, point As Integer
            Dim arr() As Char
            ' Counts the dots and minus signs already in the box, so each may be typed only once.
            arr = CType(sender.text, Char())
            j = CInt(sender.text.length)
            point = 0
            k = 0
            For i = 0 To j - 1
                If arr(i) = "." Then
                    point = point + 1
                End If
            Next i

            For i = 0 To j - 1
                If arr(i) = "-" Then
                    k = k + 1
                End If
            Next i

            ' Digits and backspace (code 8) pass unchanged. With text "-1.5", a typed "." or "-"
            ' becomes Chr(0) because one is already present. Any other key also becomes Chr(0).
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") = False And (Asc(e.KeyChar.ToString) <> 8) Then
                If e.KeyChar = "." Then
                    If point >= 1 Then e.KeyChar = Chr(0)
                ElseIf e.KeyChar = "-" Then
                    If k >= 1 Then e.KeyChar = Chr(0)
                Else
                    e.KeyChar = Chr(0)
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub
    Private Sub set_right()
        ' Apply stays enabled for admins or for users who hold right "01" in G_PIDStatus.
        If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub
    Private Sub R1_2_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1_2_0.CheckedChanged, R1_2_1.CheckedChanged
        ' Both radio buttons share this handler. For products other than the four listed,
        ' unchecking R1_2_0 leaves the label and panel as they were.
        If R1_2_0.Checked = False Then
            If Product = "FB103" Or Product = "FB104" Or Product = "FB503" Or Product = "FB504" Then
                Label18.Text = "DO Open Point"
                Panel2.Visible = True
            End If
        Else
            Label18.Text = "Output Point"
            Panel2.Visible = False
        End If
    End Sub

    Private Sub btnTLP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP3.Click
        Try
            frmTLP.ptCount = 1
            frmTLP.para(0) = "DOU"
            frmTLP.frm = Me
            frmTLP.txt = Me.T27
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP3_Click", Now)
        End Try
    End Sub
End Class
