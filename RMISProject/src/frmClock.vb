' Shows and sets a remote unit's clock through a shared string array, para_val, whose slots hold
' second, minute, hour, day, month and two-digit year, plus product-dependent extras. LoadPara
' turns those slots into the time picker, calendar and labels. btnApply builds a new array from
' the controls and sends it with ROCOpCode8, then reads the clock back with ROCOpCode167 and
' redraws it with LoadPara. btnUpdate only redraws, after frmmain.openMenu. Each action disables
' frmmain's tree and shows a progress bar, and restores both afterwards.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Windows.Forms
Imports CommonLib
Imports Microsoft.Office.Interop
Public Class frmClock
    Dim obj As New ROC
    Public Shared CLKDs As DataSet


    ''' <summary>
    ''' Passed unchanged to ROCOpCode167 as the read-back arguments after a clock change.
    ''' </summary>
    Public Shared CLKPt, CLKLogicNum, CLKTotPara, CLKStart As Integer
    ''' <summary>
    ''' Indices 0 to 101; LoadPara reads slots 0 to 5, 7, 9 and 10.
    ''' </summary>
    Public Shared para_val(101) As String


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            frmmain.Enabled = True
            Me.Close()

        Catch ex As Exception
            Call common.SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)

        End Try
    End Sub
    ''' <summary>
    ''' Rethrows its errors, so the calling handler logs them under its own name.
    ''' </summary>
    Sub LoadPara()
        Dim day_in_week, mon1, time As String
        Dim udate As Date
        Dim dd, mm, yy As Integer
        Dim dy, mn, hr, yy1 As String
        Try

            ' These products send only a two-digit year, so the century is inferred: "7" pads to
            ' "07" and becomes "2007", while "95" becomes "1995".
            If common.Product = "FB407" Or common.Product = "FB103" Or common.Product = "FB104" Then
                If Len(para_val(5)) = 1 Then
                    yy1 = "0" + para_val(5)
                Else
                    yy1 = para_val(5)
                End If

                If CInt(yy1) >= 0 And CInt(yy1) <= 29 Then
                    yy1 = "20" + yy1
                Else
                    yy1 = "19" + yy1
                End If
            Else
                ' Other products supply the century in slot 9; CInt drops any leading zero before
                ' it is joined back as text, so "20" and "5" give "2005".
                yy1 = CInt(para_val(9))
                If Len(para_val(5)) = 1 Then
                    yy1 = yy1 & "0" & para_val(5)
                Else
                    yy1 = yy1 & para_val(5)
                End If
            End If
            ' Slot 0 is seconds and is zero-padded, so the string reads hh:mm:ss.
            If Len(para_val(0)) = 1 Then
                dy = dy & "0" & para_val(0)
            Else
                dy = dy & para_val(0)
            End If
            If Len(para_val(1)) = 1 Then
                mn = mn & "0" & para_val(1)
            Else
                mn = mn & para_val(1)
            End If
            If Len(para_val(2)) = 1 Then
                hr = hr & "0" & para_val(2)
            Else
                hr = hr & para_val(2)
            End If
            time = hr + ":" + mn + ":" + dy

            Time1.Text = time


            time = para_val(4) & "/" & para_val(3) & "/" & yy1
            ' Day numbers run from 1 for Sunday to 7 for Saturday, matching btnApply's DayOfWeek +
            ' 1.
            If para_val(7) = 1 Then
                day_in_week = "Sunday"
            ElseIf para_val(7) = 2 Then
                day_in_week = "Monday"
            ElseIf para_val(7) = 3 Then
                day_in_week = "Tuesday"
            ElseIf para_val(7) = 4 Then
                day_in_week = "Wednesday"
            ElseIf para_val(7) = 5 Then
                day_in_week = "Thursday"
            ElseIf para_val(7) = 6 Then
                day_in_week = "Friday"
            ElseIf para_val(7) = 7 Then
                day_in_week = "Saturday"
            End If
            mm = para_val(4)
            yy = CInt(yy1)
            dd = para_val(3)
            If para_val(4) = 1 Then
                mon1 = "January"
            ElseIf para_val(4) = 2 Then
                mon1 = "February"
            ElseIf para_val(4) = 3 Then
                mon1 = "March"
            ElseIf para_val(4) = 4 Then
                mon1 = "April"
            ElseIf para_val(4) = 5 Then
                mon1 = "May"
            ElseIf para_val(4) = 6 Then
                mon1 = "June"
            ElseIf para_val(4) = 7 Then
                mon1 = "July"
            ElseIf para_val(4) = 8 Then
                mon1 = "August"
            ElseIf para_val(4) = 9 Then
                mon1 = "September"
            ElseIf para_val(4) = 10 Then
                mon1 = "October"
            ElseIf para_val(4) = 11 Then
                mon1 = "November"
            ElseIf para_val(4) = 12 Then
                mon1 = "December"
            End If


            lblDate.Text = day_in_week + "," & mon1 + " " & para_val(3) & "," & yy1
            ' A zero part means the unit sent no usable date; out-of-range parts still reach the
            ' DateTime constructor, which throws.
            If yy <> 0 And mm <> 0 And dd <> 0 Then
                udate = New DateTime(yy, mm, dd)
                MC1.SetDate(udate)

            Else

                MsgBox("Invalid date")
            End If
            lblTime.Text = hr + ":" + mn + ":" + dy

            ' Slot 10 chooses between the two radio buttons: zero checks R10_0 and any other value
            ' checks R10_1.
            If para_val(10) = 0 Then
                R10_0.Checked = True
            Else
                R10_1.Checked = True
            End If
            time = para_val(4) & "/" & para_val(3) & "/" & yy1


        Catch ex As Exception
            Throw

        End Try

    End Sub
    ''' <summary>
    ''' Undoes frmClock_Load's title suffix and ischild flag, whichever way the form is closed.
    ''' </summary>
    Private Sub frmClock_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        RMISMain.Text = "Remote Management Information System "
        common.ischild = False
    End Sub

    Private Sub frmClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RMISMain.Text = "Remote Management Information System " + common.Node.Parent.Text
        Try

            ' Collapses the calendar selection to one day, because btnApply reads only its start.
            MC1.SelectionRange.End = MC1.SelectionRange.Start
            Dim today As String
            today = Format(MC1.TodayDate, "dd/MM/yyyy")

            ' Marks a child form as open until FormClosing clears the flag.
            common.ischild = True
            Call set_right()
            Call LoadPara()

        Catch ex As Exception
            Call common.SystemErrorLog(ex, Me.Name, "frmClock_Load", Now)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the chosen date and time to the unit, then reads the clock back so the form shows
    ''' what the unit now holds.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim para_val2(101) As String
        Dim cnt As Integer
        Dim re As String
        Dim para_val1(101) As String
        Dim resp As String
        Try

            ' FB407 sends slots 0 to 5 only; other products also send slots 6 to 8.
            If common.Product = "FB407" Then
                cnt = 6
            Else
                cnt = 9

            End If
            resp = ""
            Me.UseWaitCursor = True

            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            frmmain.trvNode.Enabled = False

            ' Lets the progress bar and disabled tree repaint before the blocking requests.
            System.Windows.Forms.Application.DoEvents()

            para_val2(0) = Time1.Value.Second
            para_val2(1) = Time1.Value.Minute
            para_val2(2) = Time1.Value.Hour


            para_val2(3) = MC1.SelectionRange.Start.Day
            para_val2(4) = MC1.SelectionRange.Start.Month
            ' Mid on the year gives its last two digits: 2024 gives "24", stored as 24.
            para_val2(5) = CInt(Mid(MC1.SelectionRange.Start.Year, 3, 2))

            If common.Product = "FB407" Then

            Else

                ' 24 Mod 4 is 0, the year's position in the four-year leap cycle.
                para_val2(6) = para_val2(5) Mod 4

                para_val2(7) = MC1.SelectionRange.Start.DayOfWeek + 1
                ' The first two digits of the year, such as "20", are sent as the century.
                para_val2(8) = Mid(MC1.SelectionRange.Start.Year.ToString(), 1, 2)
            End If

            ' Each step adds 20 but wraps to zero first if the bar would reach its maximum. With a
            ' maximum of 100, the bar reads 20, 40, 60 and 80, then wraps to 20 and 40.
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0

            End If
            Prg1.Value = Prg1.Value + 20
            ' Clears frmmain's response state before each request handed to R_ReqResp.
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0

            End If
            Prg1.Value = Prg1.Value + 20
            ' When no connection exists, nothing is sent and the clean-up below still runs.
            If common.connected = True Then

                re = obj.ROCOpCode8(para_val2, cnt)
                common.LogGen(re, "Change Clock Value Request")
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0

                End If
                Prg1.Value = Prg1.Value + 20
                frmmain.R_ReqResp(re)
                frmmain.full_response = ""
                frmmain.All_Recd = True
                frmmain.Second_Req = False
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0

                End If

                Prg1.Value = Prg1.Value + 20

                re = obj.ROCOpCode167(CLKPt, CLKLogicNum, CLKTotPara, CLKStart)
                common.LogGen(re, "Get Clock Value Request")
                frmmain.R_ReqResp(re)
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0

                End If
                Prg1.Value = Prg1.Value + 20
                ' Redraws from the shared para_val array after the read-back.
                Call LoadPara()
                MsgBox("Changed")
            End If



        Catch ex As Exception
            Call common.SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs after the Try block because the Catch does not rethrow, so the UI is restored even
        ' after an error.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        System.Windows.Forms.Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Refreshes the display through frmmain.openMenu and LoadPara; nothing happens when not
    ''' connected.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        If common.connected = True Then
            Me.UseWaitCursor = True
            Try

                frmmain.trvNode.Enabled = False

                Application.DoEvents()

                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmmain.openMenu()
                ' Wraps only at an exact match with the maximum, unlike btnApply's look-ahead
                ' check.
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                Call LoadPara()

            Catch ex As Exception
                Call common.SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
            End Try
            ' Restores the cursor, tree and progress bar after success or a logged failure.
            Prg1.Value = Prg1.Maximum
            Prg1.Visible = False

            Me.UseWaitCursor = False
            frmmain.trvNode.Enabled = True

            Application.DoEvents()
        End If


    End Sub

    Private Sub set_right()
    End Sub

End Class
