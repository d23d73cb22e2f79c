' Filters keystrokes in the form's numeric text boxes and switches the form's layout depending on
' whether R310 is checked. When R310 is checked, the layout shows differential-pressure fields and
' pressure units. When it is unchecked, it shows uncorrected-volume fields, with a daily volume
' unit chosen from para_val(43) and isUsUnit.
Imports CommonLib
Partial Public Class frmMeter407
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts only digits, backspace, one "." and one "-". The counts come from the box's current
    ''' text, not from the caret position.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_1.KeyPress, T1.KeyPress, T2.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, T30.KeyPress, T31.KeyPress, T32.KeyPress, T33.KeyPress, T34.KeyPress, T35.KeyPress, T36.KeyPress, T37.KeyPress, T38.KeyPress, T39.KeyPress, T10_15.KeyPress, T21_1.KeyPress, T40.KeyPress, T41.KeyPress, T42.KeyPress, T49.KeyPress, T50.KeyPress, T51.KeyPress, T52.KeyPress, T53.KeyPress
        Try
            ' sender is late-bound, so .text resolves at run time. The string converts to a Char
            ' array of its characters.
            Dim barr() As Char = sender.text
            Dim alen As Integer = sender.text.length
            Dim i As Integer
            Dim dotnum, negaNum As Integer
            dotnum = 0
            negaNum = 0
            For i = 0 To alen - 1
                If barr(i) = "." Then dotnum = dotnum + 1
            Next
            For i = 0 To alen - 1
                If barr(i) = "-" Then negaNum = negaNum + 1
            Next
            ' Asc 8 is backspace. Digits and backspace pass through untouched.
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or (Asc(e.KeyChar.ToString) = 8) Then

            ElseIf e.KeyChar = "." Then
                ' For example, with text "-2.5" dotnum is 1, so another "." is blanked and not
                ' entered.
                If dotnum >= 1 Then e.KeyChar = ""
            ElseIf e.KeyChar = "-" Then
                If negaNum >= 1 Then e.KeyChar = ""
            Else
                ' Any other character, letters included, is blanked.
                e.KeyChar = ""
            End If
        Catch ex As Exception
            ' Errors are logged with the form name, method name and time instead of being raised.
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Although this handles R44_0, it reads R44_1, so GroupBox9 is enabled only while R44_1 is
    ''' checked.
    ''' </summary>
    Private Sub R44_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R44_0.CheckedChanged
        If R44_1.Checked = True Then GroupBox9.Enabled = True Else GroupBox9.Enabled = False
    End Sub

    Private Sub R310_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R310.CheckedChanged
        If R310.Checked = False Then
            GroupBox4.Visible = False
            GroupBox9.Visible = False
            GroupBox10.Visible = False
            GroupBox23.Visible = False
            GroupBox24.Visible = False
            lblDP.Text = "Uncorrected Volume"
            lblViscosity.Visible = False
            lblHeat.Visible = False
            T17.Visible = False
            T18.Visible = False
            lblCp.Visible = False
            Panel3.Visible = False
            Panel4.Visible = True
            If isUsUnit Then
                ' Values 0, 1 and 2 pick the unit, and any other value leaves lblUnit as it was.
                ' For example, a metric setting with value 1 gives "100m3/Day".
                If para_val(43) = 0 Then
                    lblUnit.Text = "MCF/Day"
                ElseIf para_val(43) = 1 Then
                    lblUnit.Text = "CCF/Day"
                ElseIf para_val(43) = 2 Then
                    lblUnit.Text = "10MCF/Day"
                End If
            Else
                If para_val(43) = 0 Then
                    lblUnit.Text = "kM3/Day"
                ElseIf para_val(43) = 1 Then
                    lblUnit.Text = "100m3/Day"
                ElseIf para_val(43) = 2 Then
                    lblUnit.Text = "10km3/Day"
                End If
            End If

        Else
            ' Restores every control hidden above and swaps Panel3 back in for Panel4.
            GroupBox4.Visible = True
            GroupBox9.Visible = True
            GroupBox10.Visible = True
            GroupBox23.Visible = True
            GroupBox24.Visible = True
            lblDP.Text = "Differential Pressure"
            lblViscosity.Visible = True
            lblHeat.Visible = True
            T17.Visible = True
            T18.Visible = True
            lblCp.Visible = True
            Panel3.Visible = True
            Panel4.Visible = False
            ' In this mode the unit depends only on isUsUnit, not on para_val(43).
            If isUsUnit Then
                lblUnit.Text = "InH2O"
            Else
                lblUnit.Text = "kPa"
            End If
        End If
    End Sub
End Class
