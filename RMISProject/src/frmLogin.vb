Imports CommonLib
Imports RMISConstant

''' <summary>
''' Login form that checks the entered user name and password against the user table, seeds a
''' default Admin account on load if none exists, and also holds a trial-period check kept in two
''' encrypted files.
''' </summary>
Public Class frmLogin
    ''' <summary>
    ''' Scratch buffer that Demo_code resizes with ReDim to each file's length before handing it to
    ''' Decrypt.
    ''' </summary>
    Dim GByteVar(100) As Byte

#Region "Click Events"
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            ' When CTRL.checkall returns False, the handler stops before any database work.
            If CTRL.checkall(Me, erp, True) = False Then Exit Sub
            Dim ds As DataSet
            ' Each single quote is doubled so a name like O'Neil stays inside the quoted SQL
            ' literal.
            ds = DAL.MakeSelectQuery(Constants.TBLUSER, "UserName = '" & Replace(txtUname.Text, "'", "''") & "'", "")
            If ds.Tables(0).Rows.Count > 0 Then
                ' Only the first matching row is checked, and only the password is trimmed, so
                ' trailing spaces in the user name still change the lookup.
                If Trim(txtPassword.Text) = ds.Tables(0).Rows(0).Item("Passwrd") Then
                    Hide()
                    ' The match ignores case, so "admin" also grants admin rights; nothing here
                    ' ever resets G_IsAdmin to False.
                    If UCase(txtUname.Text) = "ADMIN" Then G_IsAdmin = True
                    getStatus(txtUname.Text)
                    RMISMain.Show()
                Else
                    MsgBox("Check Password")
                    txtPassword.Focus()
                End If
            Else
                MsgBox("This user is not exist")
                txtUname.Focus()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnLogin_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        End
    End Sub
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Hide()
        frmChangePassword.Show()
    End Sub
#End Region
    ''' <summary>
    ''' Trial check: each missing file is first seeded with the encrypted text "&lt;today&gt;,30",
    ''' then both files are decrypted and must agree on start date and days left.
    ''' </summary>
    Public Sub Demo_code()
        Dim cs As TripleDES_LIC = New TripleDES_LIC
        Try
            Dim b As Byte()
            Dim fstpart1 As String
            Dim fstpart2 As String

            Dim intleftday As Integer
            Dim intleftday2 As Integer
            Dim dtexpirydate As Date
            Dim dtExpiryLbound As Date

            Dim data1 As String
            Dim data2 As String
            Dim sFileName1 As String
            Dim sFileName2 As String
            Dim text1 As String
            Dim str As String
            ' The two copies sit in different system folders, and a mismatch between them is
            ' treated as expiry.
            sFileName1 = System.Environment.SystemDirectory & "\MSwina.dat"
            sFileName2 = System.Environment.GetEnvironmentVariable("windir", EnvironmentVariableTarget.Machine) & "\MSawin.dat"
            Dim objFSO As Object
            objFSO = CreateObject("Scripting.FileSystemObject")
            If objFSO.fileexists(sFileName1) = True Then
            Else
                text1 = Now.Date & ",30"
                b = cs.Encrypt(text1)
                ' Each encrypted byte becomes one character via Chr, and the read loops below
                ' reverse this with Asc.
                For i = 0 To b.Length - 1
                    str = str & Chr(b(i))
                Next
                WriteToFile(sFileName1, str)
            End If
            str = ""
            If objFSO.fileexists(sFileName2) = True Then
            Else
                text1 = Now.Date & ",30"
                b = cs.Encrypt(text1)
                For i = 0 To b.Length - 1
                    str = str & Chr(b(i))
                Next
                WriteToFile(sFileName2, str)
            End If
            data1 = ReadToFile(sFileName1)
            ReDim GByteVar(data1.Length - 1)
            For i = 0 To data1.Length - 1
                GByteVar(i) = CType(Asc(Mid(data1, i + 1, 1)), Byte)
            Next
            data1 = cs.Decrypt(GByteVar)
            data2 = ReadToFile(sFileName2)
            ReDim GByteVar(data2.Length - 1)
            For i = 0 To data2.Length - 1
                GByteVar(i) = CType(Asc(Mid(data2, i + 1, 1)), Byte)
            Next
            data2 = cs.Decrypt(GByteVar)

            ' The text before the first comma is the trial start date, and the text after it, read
            ' at 102, is the days-left count.
            fstpart1 = Mid(data1, 1, InStr(1, data1, ",") - 1)
            fstpart2 = Mid(data2, 1, InStr(1, data2, ",") - 1)

            If Not IsDate(fstpart1) Or Not IsDate(fstpart2) Or fstpart1 <> fstpart2 Then
                MsgBox("Demo expired")
                End
            End If

            intleftday = CType(Mid(data1, Len(fstpart1) + 2), Integer)
            ' The stored count also marks when the check last ran, because 30 - daysLeft days
            ' after the start is the last date written. Example: start D with 20 left gives D+10.
            dtexpirydate = CDate(fstpart1).AddDays(30 - intleftday)
            dtExpiryLbound = CDate(fstpart1).AddDays(30)

            intleftday2 = CType(Mid(data2, Len(fstpart2) + 2), Integer)
            If intleftday <> intleftday2 Then
                MsgBox("Demo expired")
                End
            End If
            ' Requires the stored count to be between 0 and 30, so the last-check date falls
            ' between the start date and start+30.
            If CDate(fstpart1) <= dtexpirydate And dtExpiryLbound >= dtexpirydate Then
                ' On the same day as the last write, the stored count is shown unchanged.
                If dtexpirydate = Now.Date Then
                    If intleftday < 0 Then
                        MsgBox("Demo expired")
                        End
                    Else
                        MsgBox("Demo expiry Left " & CStr(intleftday) & " day(s)", MsgBoxStyle.DefaultButton2)
                    End If
                ElseIf dtexpirydate < Now.Date Then
                    ' Days left is recomputed from today. Example: with start D and today D+12,
                    ' the result is 18, and "D,18" is written back to both files.
                    intleftday = dtExpiryLbound.Subtract(Now.Date).Days
                    text1 = fstpart1 & "," & CStr(intleftday)
                    b = cs.Encrypt(text1)
                    For i = 0 To b.Length - 1
                        str = str & Chr(b(i))
                    Next
                    WriteToFile(sFileName1, str)
                    WriteToFile(sFileName2, str)
                    If intleftday < 0 Then
                        MsgBox("Demo expired")
                        End
                    Else
                        MsgBox("Demo expiry Left " & CStr(intleftday) & " day(s)")
                    End If
                Else
                    MsgBox("Demo expired")
                    End
                End If
            Else
                MsgBox("Demo expired")
                End
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Creates an Admin/Admin user with UserId 0 only when no row has UserName 'Admin'.
    ''' </summary>
    Private Sub IsAdminExist()
        Dim tUs As tUser
        tUs = New tUser
        Try
            Dim ds As DataSet
            ds = DAL.MakeSelectQuery(Constants.TBLUSER, "UserName='Admin'", "")
            If ds.Tables(0).Rows.Count > 0 Then Exit Sub
            tUs.FirstName = "Admin"
            tUs.LastName = "Admin"
            tUs.UserId = 0
            tUs.UserName = "Admin"
            tUs.Passwrd = "Admin"
            Dim iRtn As Integer = DAL.MakeInsertQuery(Constants.TBLUSER, tUs.ToArray, tUs.FieldName)

        Catch ex As Exception
            ' The exception is rethrown so frmLogin_Load's Catch logs it.
            Throw
        End Try

    End Sub
    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Runs before any login, so a first login as Admin/Admin works on a fresh user table.
            IsAdminExist()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmLogin_Load", Now)
        End Try

    End Sub

End Class
