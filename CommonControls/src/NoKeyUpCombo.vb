Imports System.ComponentModel.Design
Imports System.Resources
Imports System.Drawing.Design
Public Class NoKeyUpCombo
    Inherits ComboBox


    Dim WM_KEYUP As Integer = &H101

    Protected Overloads Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Try
            ' Key-up messages (0x101) return without reaching the base combo box, so it never
            ' processes key releases; every other message passes through unchanged.
            If m.Msg = WM_KEYUP Then
                Exit Sub
            Else
                MyBase.WndProc(m)
            End If
        Catch ex As System.Exception
            Throw

        End Try

    End Sub

End Class
