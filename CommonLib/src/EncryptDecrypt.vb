Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Data
Imports System.Collections
Imports System.Windows.Forms

Public Class GENRL
    ''' <summary>
    ''' Copies the arguments into a new ArrayList in the order given; a call with no arguments
    ''' returns an empty list.
    ''' </summary>
    Public Shared Function MakeArrayList(ByVal ParamArray pArrObjects() As Object) As System.Collections.ArrayList
        Dim lArlist As New ArrayList
        Dim lIntCounter As Integer

        For lIntCounter = 0 To pArrObjects.Length - 1
            lArlist.Add(pArrObjects(lIntCounter))

        Next
        Return lArlist
    End Function

    ''' <summary>
    ''' Builds a one-column table named PrimaryColumn with one row per array element, in array
    ''' order. TableToArray reads such a table back into an array.
    ''' </summary>
    Public Shared Function ArrayToTable(ByVal pArrObjects As String()) As DataTable
        Dim lIntCounter As Integer
        Dim lDtTable As New DataTable
        Dim lDRRow As DataRow

        lDtTable.Columns.Add("PrimaryColumn")
        For lIntCounter = 0 To pArrObjects.Length - 1

            lDRRow = lDtTable.NewRow
            lDRRow.Item("PrimaryColumn") = pArrObjects(lIntCounter)
            lDtTable.Rows.Add(lDRRow)
        Next
        Return lDtTable
    End Function

    ''' <summary>
    ''' Reads only the first column of each row, so any other columns are ignored. A DBNull cell
    ''' becomes an empty string, and a table with no rows gives an empty array, because the array's
    ''' upper bound is Rows.Count - 1, which is -1.
    ''' </summary>
    Public Shared Function TableToArray(ByVal pDtTable As DataTable) As String()
        Dim lArrColumns(pDtTable.Rows.Count - 1) As String
        Dim lIntCounter As Integer

        For lIntCounter = 0 To pDtTable.Rows.Count - 1
            If IsDBNull(pDtTable.Rows(lIntCounter).Item(0)) Then
                lArrColumns(lIntCounter) = ""
            Else
                lArrColumns(lIntCounter) = pDtTable.Rows(lIntCounter).Item(0)
            End If
        Next
        Return lArrColumns
    End Function

    ''' <summary>
    ''' A single shared generator is used so that quick repeated calls do not each seed a new Random
    ''' from the clock and return the same value.
    ''' </summary>
    Private Shared ReadOnly mRandomGenerator As New System.Random()

    ''' <summary>
    ''' The upper bound is exclusive. RandomNumber(10) returns 0 to 9, and RandomNumber(3, 7) is
    ''' swapped to the range 3 to 6. When both bounds are equal, the result is that value.
    ''' </summary>
    Public Shared Function RandomNumber(ByVal MaxNumber As Integer, Optional ByVal MinNumber As Integer = 0) As Integer
        Dim Generator As System.Random = mRandomGenerator

        Dim lIntTemp As Integer
        If MinNumber > MaxNumber Then
            lIntTemp = MinNumber
            MinNumber = MaxNumber
            MaxNumber = lIntTemp
        End If
        ' System.Random is not thread-safe, so calls from several threads are serialized on the
        ' shared instance.
        SyncLock Generator
            RandomNumber = Generator.Next(MinNumber, MaxNumber)
        End SyncLock

    End Function
End Class

Public Class STR
    ''' <summary>
    ''' Splits on semicolons and drops empty pieces, so "a;;b;" gives {"a","b"}. Split stops at 1000
    ''' pieces, and the last piece then keeps the rest of the string, delimiters included. If no
    ''' non-empty piece is found, the result is a one-element array that holds Nothing, not an empty
    ''' array.
    ''' </summary>
    Public Shared Function SplitString(ByVal str As String) As String()
        Dim p_str_delim_arr(0) As Char
        Dim strin_arr As String() = Nothing

        Dim lIntCnt As Integer
        Dim lArrNewString(0) As String
        Dim lIntNewIndex As Integer
        Dim lStrDelim As String

        lStrDelim = ";"
        p_str_delim_arr = lStrDelim.ToCharArray()

        lIntNewIndex = 0
        ReDim lArrNewString(0)

        Try
            strin_arr = str.Split(p_str_delim_arr, 1000)
            For lIntCnt = 0 To strin_arr.Length - 1
                If strin_arr(lIntCnt) <> "" Then
                    ' The result array starts with one slot and grows by one each time a new piece
                    ' would not fit.
                    If UBound(lArrNewString) < lIntNewIndex Then
                        ReDim Preserve lArrNewString(UBound(lArrNewString) + 1)
                    End If
                    lArrNewString(lIntNewIndex) = strin_arr(lIntCnt)
                    lIntNewIndex = lIntNewIndex + 1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return lArrNewString

    End Function

    ''' <summary>
    ''' Same as the semicolon overload, except that each character of delim is its own delimiter.
    ''' With ",;" the string splits on either a comma or a semicolon.
    ''' </summary>
    Public Shared Function SplitString(ByVal str As String, ByVal delim As String) As String()
        Dim p_str_delim_arr(0) As Char
        Dim strin_arr As String() = Nothing

        Dim lIntCnt As Integer
        Dim lArrNewString(0) As String
        Dim lIntNewIndex As Integer

        p_str_delim_arr = delim.ToCharArray()

        lIntNewIndex = 0
        ReDim lArrNewString(0)

        Try
            strin_arr = str.Split(p_str_delim_arr, 1000)
            For lIntCnt = 0 To strin_arr.Length - 1
                If strin_arr(lIntCnt) <> "" Then
                    If UBound(lArrNewString) < lIntNewIndex Then
                        ReDim Preserve lArrNewString(UBound(lArrNewString) + 1)
                    End If
                    lArrNewString(lIntNewIndex) = strin_arr(lIntCnt)
                    lIntNewIndex = lIntNewIndex + 1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return lArrNewString

    End Function

    ''' <summary>
    ''' Keeps the same splitting and empty-piece rules as SplitString, but returns an ArrayList,
    ''' which is simply empty when there are no pieces.
    ''' </summary>
    Public Shared Function SplitStringArraylist(ByVal str As String, ByVal delim As String) As System.Collections.ArrayList
        Dim p_str_delim_arr(0) As Char
        Dim strin_arr As String() = Nothing

        Dim lIntCnt As Integer
        Dim lArlist As New System.Collections.ArrayList

        p_str_delim_arr = delim.ToCharArray()

        Try
            strin_arr = str.Split(p_str_delim_arr, 1000)
            For lIntCnt = 0 To strin_arr.Length - 1
                If strin_arr(lIntCnt) <> "" Then
                    lArlist.Add(strin_arr(lIntCnt))
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return lArlist
    End Function
    ''' <summary>
    ''' Trims the input and doubles each single quote so the value can sit inside a quoted SQL
    ''' literal. For example, " O'Brien " becomes "O''Brien". Whitespace-only input returns an empty
    ''' string.
    ''' </summary>
    Public Shared Function RemoveQuote(ByVal str_data As String) As String
        If Trim(str_data) <> "" Then
            Return Replace(Trim(str_data), "'", "''")
        Else
            Return ""
        End If
    End Function

    Public Shared Function TruncateChar(ByVal str_out As String, ByVal str_char As Char) As String
        ' A Nothing input falls back to an empty string, and input one character long is returned
        ' unchanged.
        Dim lStrInputStr As String = If(str_out, "")

        Try
            If Not IsNothing(str_out) AndAlso Not IsNothing(str_char) AndAlso str_out.Length > 1 Then
                While Mid(str_out, str_out.Length - 1, 1) = str_char
                    lStrInputStr = Mid(str_out, 1, str_out.Length - 2)
                    If lStrInputStr.Length <= 1 Then
                        Exit While
                    End If
                    str_out = lStrInputStr
                End While
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try

        Return lStrInputStr
    End Function


    ''' <summary>
    ''' An instance method, so it needs an STR object. Each character code is raised by 5, so "A"
    ''' (65) becomes "F" (70). DecryptString lowers each code by 5 to reverse it.
    ''' </summary>
    Public Function EncryptString(ByVal str_real As String) As String
        Dim i As Integer
        Dim sb As New Text.StringBuilder

        For i = 1 To Len(str_real)
            sb.Append(Chr(Asc(Mid(str_real, i, 1)) + 5))
        Next

        Return sb.ToString()
    End Function

    Public Function DecryptString(ByVal str_real As String) As String
        Dim i As Integer
        Dim sb As New Text.StringBuilder

        For i = 1 To Len(str_real)
            sb.Append(Chr(Asc(Mid(str_real, i, 1)) - 5))
        Next

        Return sb.ToString()

    End Function

    ''' <summary>
    ''' Joins one "col = 'value'" test per element, with p_str_AndOr between them. For example,
    ''' ("ID", {"a","b"}, "OR") gives "ID = 'a' OR ID = 'b' ". Quotes in values are doubled, and an
    ''' empty array gives an empty string. Errors are shown and then rethrown.
    ''' </summary>
    Public Shared Function MakeFilter(ByVal p_str_colname As String, ByVal p_str_colvalues() As Object, ByVal p_str_AndOr As String) As String
        Dim lStrBuilder As New Text.StringBuilder
        Dim I As Integer
        Try
            For I = 0 To p_str_colvalues.Length - 1
                If I = p_str_colvalues.Length - 1 Then
                    lStrBuilder.Append(p_str_colname & " = '" & Replace(CStr(p_str_colvalues(I)), "'", "''") & "' ")
                Else
                    lStrBuilder.Append(p_str_colname & " = '" & Replace(CStr(p_str_colvalues(I)), "'", "''") & "' " & p_str_AndOr & " ")
                End If

            Next
        Catch exc As Exception
            MsgBox(exc.Message)
            Throw
        End Try

        Return lStrBuilder.ToString

    End Function

    ''' <summary>
    ''' Integer values are still wrapped in quotes. Errors here are shown but not rethrown, so a
    ''' Nothing array returns an empty string.
    ''' </summary>
    Public Shared Function MakeFilter(ByVal p_str_colname As String, ByVal p_str_colvalues() As Integer, ByVal p_str_AndOr As String) As String
        Dim lStrBuilder As New Text.StringBuilder
        Dim I As Integer

        Try
            For I = 0 To p_str_colvalues.Length - 1
                If I = p_str_colvalues.Length - 1 Then
                    lStrBuilder.Append(p_str_colname & " = '" & p_str_colvalues(I) & "' ")
                Else
                    lStrBuilder.Append(p_str_colname & " = '" & p_str_colvalues(I) & "' " & p_str_AndOr & " ")
                End If

            Next
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try

        Return lStrBuilder.ToString

    End Function

    ''' <summary>
    ''' Each test compares p_str_fromcolname with the value read from column p_str_tocolname of each
    ''' row, using the same format and quote doubling as the object overload.
    ''' </summary>
    Public Shared Function MakeFilter(ByVal p_str_fromcolname As String, ByVal p_str_tocolname As String, ByVal p_dr_colvalues() As DataRow, ByVal p_str_AndOr As String) As String
        Dim lStrBuilder As New Text.StringBuilder
        Dim I As Integer

        Try
            For I = 0 To p_dr_colvalues.Length - 1
                If I = p_dr_colvalues.Length - 1 Then
                    lStrBuilder.Append(p_str_fromcolname & " = '" & Replace(CStr(p_dr_colvalues(I).Item(p_str_tocolname)), "'", "''") & "' ")
                Else
                    lStrBuilder.Append(p_str_fromcolname & " = '" & Replace(CStr(p_dr_colvalues(I).Item(p_str_tocolname)), "'", "''") & "' " & p_str_AndOr & " ")
                End If

            Next
        Catch exc As Exception
            MsgBox(exc.Message)
            Throw
        End Try

        Return lStrBuilder.ToString

    End Function

    ''' <summary>
    ''' Produces only quoted values joined by p_str_AndOr exactly as passed, with no spaces added.
    ''' Rows with values a and b and a separator of "," give "'a','b'".
    ''' </summary>
    Public Shared Function MakeFilter(ByVal p_str_colname As String, ByVal DR() As DataRow, ByVal p_str_AndOr As String) As String
        Dim lStrBuilder As New Text.StringBuilder
        Dim I As Integer

        Try
            For I = 0 To DR.Length - 1
                If I > 0 Then lStrBuilder.Append(p_str_AndOr)
                lStrBuilder.Append("'" & Replace(CStr(DR(I).Item(p_str_colname)), "'", "''") & "'")
            Next

        Catch exc As Exception
            MsgBox(exc.Message)
            Throw
        End Try

        Return lStrBuilder.ToString

    End Function


    ''' <summary>
    ''' Collapses each run of blank lines into one and appends CRLF to every kept line. For example,
    ''' "a", two blank lines, then "b" becomes "a" CRLF CRLF "b" CRLF. Input with no CRLF is
    ''' returned unchanged.
    ''' </summary>
    Public Shared Function RemoveExtravbCrlf(ByVal InputString As String) As String
        Dim bNewline As Boolean
        Dim StrLine As String
        Dim lArrStrLines() As String = New String() {}
        Dim lStrBuilderOutput As New Text.StringBuilder

        lArrStrLines = Split(InputString, vbCrLf)
        If lArrStrLines.Length > 1 Then
            For lIntCtr = 0 To lArrStrLines.Length - 1
                StrLine = lArrStrLines(lIntCtr)
                If StrLine.Length > 0 Then
                    lStrBuilderOutput.Append(StrLine)
                    lStrBuilderOutput.Append(vbCrLf)
                    bNewline = False
                Else       'We have encountered line with empty string.
                    ' bNewline records that a blank line was just written, so further blank lines
                    ' in the same run are skipped until a non-empty line resets it.
                    If bNewline = False Then
                        lStrBuilderOutput.Append(vbCrLf)
                        bNewline = True
                    End If
                End If
            Next
        Else
            lStrBuilderOutput.Append(lArrStrLines(0))
        End If

        Return lStrBuilderOutput.ToString
    End Function

    ''' <summary>
    ''' The first line is always copied. Any later line that contains the separator, and whose
    ''' previous raw line is not empty, gets a blank line inserted before it. For example, "x" then
    ''' "--y" with "--" gives "x" CRLF CRLF "--y" CRLF. Runs of blank lines collapse as in
    ''' RemoveExtravbCrlf.
    ''' </summary>
    Public Shared Function InsertvbCrlfBeforeSeparator(ByVal InputString As String, ByVal SeparatorString As String) As String
        Dim bNewline As Boolean
        Dim StrLine As String
        Dim lArrStrLines() As String = New String() {}
        Dim lStrBuilderOutput As New Text.StringBuilder

        lArrStrLines = Split(InputString, vbCrLf)
        lStrBuilderOutput.Append(lArrStrLines(0))
        lStrBuilderOutput.Append(vbCrLf)
        For lIntCtr = 1 To lArrStrLines.Length - 1
            StrLine = lArrStrLines(lIntCtr)
            If InStr(StrLine, SeparatorString) > 0 AndAlso lArrStrLines(lIntCtr - 1).Length > 0 Then
                lStrBuilderOutput.Append(vbCrLf)
                lStrBuilderOutput.Append(StrLine)
                lStrBuilderOutput.Append(vbCrLf)
            ElseIf StrLine.Length > 0 Then
                lStrBuilderOutput.Append(StrLine)
                lStrBuilderOutput.Append(vbCrLf)
                bNewline = False
            Else       'We have encountered line with empty string.
                If bNewline = False Then
                    lStrBuilderOutput.Append(vbCrLf)
                    bNewline = True
                End If
            End If
        Next

        Return lStrBuilderOutput.ToString
    End Function

End Class

Public Class RUNNINGINSTANCELIB
    ''' <summary>
    ''' OpenIcon restores a minimized window, and SetForegroundWindow brings it to the front. Both
    ''' are called on the other instance's main window handle.
    ''' </summary>
    Public Declare Function OpenIcon Lib "user32" (ByVal hwnd As IntPtr) As Boolean
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As IntPtr) As Boolean

    ''' <summary>
    ''' Instance.txt in the startup folder acts as a marker. If it is missing, it is created and the
    ''' result is False. Once it exists, the file itself is not checked again; instead, processes
    ''' named StrEXEName (no extension) are counted. More than one means another copy is running:
    ''' its window is raised and the result is True. Any exception also returns True.
    ''' </summary>
    Public Shared Function CheckRunningInstance(ByVal StrEXEName As String) As Boolean
        Dim StrLockPath As String = Application.StartupPath & "\Instance.txt"
        Dim LockFile As System.IO.FileStream
        Dim Proc As Process()
        Dim WndHandle As IntPtr

        Try
            ' Locks on the path string so that calls within this process run one at a time. The
            ' Finally block releases the lock on every path, including the early Exit Function
            ' ones.
            System.Threading.Monitor.Enter(StrLockPath)

            If System.IO.File.Exists(StrLockPath) Then
                Proc = System.Diagnostics.Process.GetProcessesByName(StrEXEName)

                If Proc.Length > 1 Then
                    For Each OtherProc As Process In Proc
                        ' If several other copies exist, the handle of the last one found is the
                        ' one raised.
                        If OtherProc.Id <> Process.GetCurrentProcess().Id Then WndHandle = OtherProc.MainWindowHandle
                    Next
                    OpenIcon(WndHandle)
                    SetForegroundWindow(WndHandle)
                    CheckRunningInstance = True
                    Exit Function
                Else
                    CheckRunningInstance = False
                    Exit Function
                End If
            Else
                ' The stream is opened only to create the marker file; Finally closes it, and the
                ' file stays on disk.
                LockFile = New System.IO.FileStream(StrLockPath, System.IO.FileMode.Create)
            End If
        Catch exp As Exception
            CheckRunningInstance = True
        Finally
            If Not IsNothing(LockFile) Then
                LockFile.Close()
            End If

            System.Threading.Monitor.Exit(StrLockPath)
        End Try
    End Function


    ''' <summary>
    ''' GetProcessById throws when no process has that id, and Kill can fail for a process that
    ''' cannot be ended. Both cases end in the message and a False result.
    ''' </summary>
    Public Shared Function KillProcess(ByVal ProcessId As Integer) As Boolean
        Try
            Dim pro As Process = Process.GetProcessById(ProcessId)
            If Not IsNothing(pro) Then
                pro.Kill()
                Return True
            Else
                Return False
            End If
        Catch exc As Exception
            MsgBox("System could not kill Process Id: " & ProcessId, vbInformation)
            Return False
        End Try
    End Function
End Class
