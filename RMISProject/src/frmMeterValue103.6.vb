' Filters keystrokes in the form's numeric text boxes, hides a tab page and disables the Apply
' button according to global rights flags, switches unit captions to metric, and lets two radio
' buttons grey out one text box each. The keystroke filter and the two radio handlers are wired to
' control events. set_right and unit are not tied to any event here and act only when something
' calls them.
Partial Public Class frmMeterValue103
    Inherits System.Windows.Forms.Form

    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T10.KeyPress, T11.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, T30.KeyPress, T31.KeyPress, T32.KeyPress, T33.KeyPress, T34.KeyPress, T35.KeyPress, T36.KeyPress, T37.KeyPress, T38.KeyPress, T39.KeyPress, T40.KeyPress, T41.KeyPress, T42.KeyPress, T43.KeyPress, T43_1.KeyPress, T44.KeyPress, T45.KeyPress, T47.KeyPress, T51.KeyPress, T52.KeyPress, T53.KeyPress, T55.KeyPress, T56.KeyPress, T6.KeyPress, T6_1.KeyPress, T61.KeyPress, T62.KeyPress, T63.KeyPress, T64.KeyPress, T65.KeyPress, T66.KeyPress, T67.KeyPress, T68.KeyPress, T69.KeyPress, T7.KeyPress, T70.KeyPress, T8.KeyPress
        Dim i As Integer
        Dim cou As Integer
        Dim char1() As Char
        Dim num1 As Integer
        Dim num2 As Integer
        Try

            ' The counts of '.' and '-' cover the whole current text, not just the text around the
            ' caret, so each box accepts at most one of each character.
            char1 = sender.text

            'find the len of the string which has to be checked
            cou = sender.text.length
            num1 = 0
            num2 = 0

            For i = 0 To cou - 1
                If char1(i) = "." Then
                    num1 = num1 + 1
                End If
            Next

            For i = 0 To cou - 1
                If char1(i) = "-" Then
                    num2 = num2 + 1
                End If
            Next


            ' Digits and backspace (code 8) pass through. A '.' or '-' passes only when the text
            ' holds none yet: for example, '12.5' rejects another '.' but '12' accepts it. Every
            ' other key has its KeyChar cleared.
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8 Then
                Exit Sub
            ElseIf e.KeyChar = "." Then
                If num1 >= 1 Then
                    e.KeyChar = ""
                Else
                    Exit Sub
                End If
            ElseIf e.KeyChar = "-" Then
                If num2 >= 1 Then
                    e.KeyChar = ""
                Else
                    Exit Sub
                End If
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            ' Errors are logged with the form name, method name and time instead of being raised.
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub set_right()
        ' Non-admins who hold none of the codes '11', '01' or '10' in G_GCStatus lose the tab at
        ' index 2. And does not short-circuit, so every check_right call runs. A second call would
        ' remove another tab, because the remaining indices shift down.
        If G_IsAdmin = False And (check_right(G_GCStatus, "11") = False And check_right(G_GCStatus, "01") = False And check_right(G_GCStatus, "10") = False) Then
            Me.TabControlEX1.TabPages.RemoveAt(2)
        End If

        ' Apply stays enabled only for admins or for users whose G_MeterStatus passes check_right
        ' with '01'.
        If G_IsAdmin = False And check_right(G_MeterStatus, "01") = False Then
            Me.btnApply.Enabled = False
        End If
    End Sub

    Private Sub unit()

        ' Only the metric captions are set here. When RocUsUnit is True, the labels keep the text
        ' they already have.
        If RocUsUnit = False Then
            Label13.Text = "Millimeters"
            Label14.Text = "Millimeters"
            lblFlowCutoff.Text = "kPa"
            Label27.Text = "kPa"
            Label26.Text = "Deg C"
            Label22.Text = "kPa"
            Label23.Text = "kPa"
            Label37.Text = "kPa"
            Label36.Text = "M/Sec2"
            Label62.Text = "kPa"
            Label61.Text = "Deg C"
            Label58.Text = "Meters"
            Label33.Text = "Deg C"
            Label35.Text = "Deg C"
            Label74.Text = "kM3/Day"
            Label73.Text = "kM3/Day"

            R4_6_1.Text = "MJ/M3"
            R4_6_0.Text = "MJ/Kg"
        End If
    End Sub
    Private Sub R3_2_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R3_2_0.CheckedChanged
        ' Checking R3_2_0 disables T15, and unchecking it re-enables T15.
        If R3_2_0.Checked = True Then
            T15.Enabled = False
        Else
            T15.Enabled = True
        End If
    End Sub

    Private Sub R4_5_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R4_5_0.CheckedChanged
        ' R4_5_0 controls T22 the same way: checked disables it, unchecked enables it.
        If R4_5_0.Checked = True Then
            T22.Enabled = False
        Else
            T22.Enabled = True
        End If
    End Sub
End Class
