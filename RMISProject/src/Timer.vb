''' <summary>
''' Busy-waits using timeGetTime's millisecond counter, and checks an "HH:MM" time string.
''' wait_for_milli_seconds polls get_exact_milli_second until the delay has passed, and each poll
''' also stores the reading in shared lpti.
''' </summary>
Public Class Timer

    Private Shared lpti As Long
    Private ms_last_time() As Double
    Private ms_remaining() As Double
    Private ms_timer_in_use() As Integer

    Public Shared Function get_exact_milli_second() As Long
        lpti = timeGetTime
        get_exact_milli_second = lpti
    End Function

    Public Shared Function wait_for_milli_seconds(ByVal milli_seconds As Double) As Boolean
        Dim start_time As Double


        start_time = get_exact_milli_second
        ' If the delay would carry the target past &HFFFFFFFF, the else branch first waits for the
        ' counter to wrap.
        If milli_seconds < &HFFFFFFFFL - start_time Then
            Do
            Loop Until get_exact_milli_second >= start_time + milli_seconds OrElse get_exact_milli_second < start_time
        Else
            Dim doEventsMilliSeconds_SubTract As Object = &HFFFFFFFFL - start_time
            ' For example, a start of 4294967000 and a delay of 1000 ms leaves 295 ms before the
            ' limit, so the wait ends when the counter reaches 705 after wrapping.
            milli_seconds = CDbl(milli_seconds - doEventsMilliSeconds_SubTract)
            ' Spin until the counter wraps back below the start time.
            Do
            Loop Until get_exact_milli_second < start_time
            Do
            Loop Until get_exact_milli_second >= milli_seconds

        End If
        Return True

    End Function

    Public Function check_time(ByVal tame As String) As Boolean
        ' Minutes are characters 4–5, so "12:75" shows "Invalid Minute", while an hour over 23
        ' fails without a message.
        If Val(Left(tame, 2)) > 23 Then
            check_time = False
        ElseIf Val(Right(Left(tame, 5), 2)) > 59 Then
            check_time = False
            MsgBox("Invalid Minute")
        Else
            check_time = True
        End If

    End Function

End Class
