' Checks that the local Access database files a module needs exist under the application's
' DistributedDS folder, and reads or writes whole text files. Failures are reported in message
' boxes instead of being raised, except when writing.
Imports System.IO
Imports System.Windows.Forms

Public Class IO
    Public Shared Function CheckForLocalDatabase(ByVal STR_MODULE As String) As Boolean
        Try
            ' For modules other than EMR and BILLING, only the presence of the folder is checked.
            If System.IO.Directory.Exists(Application.StartupPath & "/DistributedDS") Then
                If STR_MODULE = "EMR" Then
                    ' And, unlike AndAlso, evaluates all three File.Exists calls. The empty Then
                    ' branch lets execution fall through to the True assignment.
                    If File.Exists(Application.StartupPath & "/DistributedDS/cp products dataset.mdb") And _
                        File.Exists(Application.StartupPath & "/DistributedDS/MONO.mdb") And _
                        File.Exists(Application.StartupPath & "/DistributedDS/ICDCPT.mdb") Then

                    Else
                        MsgBox("Please check the local database missing ICDCPT/Drug Database.", MsgBoxStyle.Information)
                        CheckForLocalDatabase = False
                        Exit Function
                    End If
                ElseIf STR_MODULE = "BILLING" Then
                    If Not File.Exists(Application.StartupPath & "/DistributedDS/ICDCPT.mdb") Then
                        MsgBox("Please check the local database missing ICDCPT.", MsgBoxStyle.Information)
                        CheckForLocalDatabase = False
                        Exit Function
                    End If
                End If
            Else
                MsgBox("Please check the local database missing Drug Database.", MsgBoxStyle.Information)
                CheckForLocalDatabase = False
                Exit Function
            End If
            CheckForLocalDatabase = True
        Catch ex As Exception
            ' After an exception the function returns its default value, False.
            MsgBox(ex.Message)
        End Try
    End Function

    Public Shared Function ReadFromFile(ByVal filepath As String) As String
        Dim sret As String = ""
        Try
            ' A missing file and a read error both give an empty string.
            If File.Exists(filepath) Then
                Using sr As New StreamReader(filepath)
                    sret = sr.ReadToEnd
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return sret
    End Function

    Public Shared Sub WriteToFile(ByVal p_str_path As String, ByVal p_str_data As String, ByVal p_bln_append As Boolean)
        ' Exceptions reach the caller. False overwrites the file and True appends to it, and a
        ' CRLF follows each write.
        Using sr As New StreamWriter(p_str_path, p_bln_append)
            sr.Write(p_str_data & vbCrLf)
        End Using
    End Sub


End Class
