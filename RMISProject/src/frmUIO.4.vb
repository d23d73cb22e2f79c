' Filters key presses in a fixed set of text boxes to digits, backspace and at most one typed dot
' or dash, disables the apply button for users lacking a right, and sets a timeout flag when
' Timer1 fires. The key filter recounts dots and dashes in the box's current text on every press.
Imports RMIS.Common.Common
Partial Public Class frmUIO
    Inherits System.Windows.Forms.Form

    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T7.KeyPress, T13.KeyPress, T19.KeyPress, T3.KeyPress, T9.KeyPress, T15.KeyPress, T20.KeyPress, T24.KeyPress, T27.KeyPress, T22.KeyPress, T26.KeyPress
        Dim L_str_name() As Char
        Dim L_int_length As Integer
        Dim L_int_i As Integer
        Dim L_int_no_of_Decimal As Integer
        Dim L_int_no_dash As Integer
        Try
            L_str_name = sender.text
            L_int_length = sender.text.length
            L_int_no_of_Decimal = 0
            L_int_no_dash = 0
            For L_int_i = 0 To L_int_length - 1
                If L_str_name(L_int_i) = "." Then
                    L_int_no_of_Decimal = L_int_no_of_Decimal + 1
                End If
            Next
            For L_int_i = 0 To L_int_length - 1
                If L_str_name(L_int_i) = "-" Then
                    L_int_no_dash = L_int_no_dash + 1
                End If
            Next
            ' And binds tighter than Or, so digits or backspace (code 8) pass unchanged; for
            ' example, with text "1.5" a "." press finds a count of 1 and is dropped.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then
            ElseIf e.KeyChar = "." Then
                If L_int_no_of_Decimal >= 1 Then
                    ' Chr(0) makes the text box ignore the key.
                    e.KeyChar = Chr(0)
                End If
            ElseIf e.KeyChar = "-" Then
                If L_int_no_dash >= 1 Then
                    e.KeyChar = Chr(0)
                End If
            Else
                e.KeyChar = Chr(0)
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try

    End Sub
    Private Sub set_right()
        ' Only admins or a True Check_Right result keep the button enabled.
        If G_IsAdmin = False And common.Check_Right(G_IOStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        TimeOut = True
        ' Stopping on the first tick sets the flag once per start.
        Timer1.Stop()
    End Sub


End Class
