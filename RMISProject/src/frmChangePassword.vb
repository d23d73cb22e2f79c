Option Strict Off

Imports CommonLib.CTRL
Imports CommonLib.ControlHandler
Imports CommonLib.FieldInfo
Imports RMISConstant.Constants
Public Class frmChangePassword

    ''' <summary>
    ''' Closes this form and shows the login form again.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        frmLogin.Show()
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Dim result As Integer
        Dim newRow As tUser = New tUser
        ' When checkall returns False, the handler stops before any database query is made.
        If checkall(Me, erp, True) = False Then Return

        ' Doubling each single quote lets a username such as O'Neil sit inside the quoted SQL
        ' literal as 'O''Neil'.
        Dim ds As DataSet = DAL.MakeSelectQuery(TBLUSER, "Username='" & txtUName.Text.Replace("'", "''") & "'", "")
        If ds.Tables(0).Rows.Count > 0 Then
            ' Only the first matching row is checked, and the typed old password is trimmed before
            ' comparison.
            If Trim(txtOPassword.Text) = ds.Tables(0).Rows(0)("Passwrd") Then
                ' The new and confirmation passwords are compared untrimmed, but the trimmed value
                ' is stored: "abc " matching "abc " saves "abc".
                If txtNPassword.Text = txtCPassword.Text Then

                    newRow.UserId = 0
                    ' Names are copied from the fetched row so the update writes them back
                    ' unchanged.
                    newRow.FirstName = ds.Tables(0).Rows(0)("FirstName")
                    newRow.LastName = ds.Tables(0).Rows(0)("LastName")
                    newRow.UserName = ds.Tables(0).Rows(0)("UserName")
                    newRow.Passwrd = Trim(txtNPassword.Text)

                    result = DAL.MakeUpdateQuery(TBLUSER, newRow.FieldName, newRow.ToArray, "UserName = '" & txtUName.Text.Replace("'", "''") & "'")
                    ' Any affected-row count other than 1 leaves the form open with no message.
                    If result = 1 Then
                        MsgBox("Password changed")
                        Me.Close()
                        frmLogin.Show()
                    End If

                Else
                    MsgBox("Check Password")
                    txtNPassword.Focus()
                    Exit Sub
                End If
            Else
                MsgBox("Check old password")
                txtOPassword.Focus()
                Exit Sub
            End If
        Else
            MsgBox("This user is not exist")
            txtUName.Focus()
            Exit Sub
        End If
    End Sub
End Class
