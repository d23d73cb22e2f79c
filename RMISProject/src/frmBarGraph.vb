' Shows one stored column for the current node as a bar or line chart, either as daily values
' across a chosen month or as hourly values across one day of that month. The month tabs, the day
' tabs, the year box and the stream box each first set the shared date strings and history type
' through getDate or getDateTime, and then call fillGraph. fillGraph reads those fields, queries
' the values and writes them into the two-column GraphData array that feeds the chart. The scroll
' bar later re-slices the rows fillGraph kept in GraphDs.
Imports RMISConstant

Public Class frmBarGraph
    Dim ds As DataSet
    ''' <summary>
    ''' History type sent to the query and used by fillGraph to choose the chart shape: 2 is a month
    ''' of daily values, 1 is a day of hourly values, and the minutely handler sets 0.
    ''' </summary>
    Dim HistoryType As Integer = 2
    Dim tmpHistoryType As Integer = 2
    Dim GraphDs As DataSet
    Dim GraphMax As DataSet

    ''' <summary>
    ''' Index span of the scroll window; HScrollBar1_Scroll shows rows start to start plus this
    ''' value inclusive, so 61 rows at the default.
    ''' </summary>
    Public DivisonGap As Integer = 60
    ''' <summary>
    ''' Range strings in d/M/yyyy form (with a time for hourly views), set by getDate or getDateTime
    ''' and parsed by fillGraph.
    ''' </summary>
    Dim Str_Dt As String
    Dim End_Dt As String
    Dim S_dt As String
    Dim E_dt As String
    Dim SDt As DateTime
    Dim EDt As DateTime
    ''' <summary>
    ''' Chart data array: column 0 holds the axis label and column 1 holds the value as a string,
    ''' one row per bar.
    ''' </summary>
    Dim GraphData(,) As String

    Dim prevSize As Integer
    Dim Size As Integer
    Dim title As String

    ''' <summary>
    ''' Axis labels built in Load: the entry at index i reads i+1, so day(0) is "1 " and hour(0) is
    ''' "1 ".
    ''' </summary>
    Dim day(30) As String
    Dim hour(24) As String

    Private Sub frmBarGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.MdiParent = RMISMain
            For i = 0 To 30
                day(i) = CStr(i + 1) + " "
            Next

            For i = 0 To 23
                hour(i) = CStr(i + 1) + " "
            Next

            ' Parameter list for daily history (type 2), matching the daily month view the form
            ' opens with.
            Me.ds = DAL.MakeSelectQuery(Constants.TBLROCCOLUMNHEADER, "nodeid = " + CStr(common.NodeId) + " and historytypeid=2", "")
            fillcombo(tcmbParameter, Me.ds)
            TabControlEX1.SelectTab(0)

            ' Extends the year list from one past its last item up to the current year. If the
            ' list ends two years short, those two years are appended; if it already reaches the
            ' current year, nothing is added.
            For i = CInt(tcmbYear.Items(tcmbYear.Items.Count - 1)) + 1 To Now.Year
                tcmbYear.Items.Add(CStr(i))
            Next
            tcmbYear.Text = Now.Year.ToString()

            If tCmbGraphType.Items.Count > 0 Then
                tCmbGraphType.Text = tCmbGraphType.Items.Item(0)
            End If

            ' This local ds shadows the field and only reads the node row for protocol and stream
            ' count.
            Dim tbl As String = Constants.TBLNODE
            Dim where As String = "pk_node_id = " & common.NodeId & ""
            Dim ds As DataSet = DAL.MakeSelectQuery(tbl, where, "")
            If ds.Tables(0).Rows.Count > 0 Then

                ' The protocol is stored in common so fillGraph can decide whether the stream
                ' number applies.
                common.Protocol = ds.Tables(0).Rows(0).Item("protocol")
                If ds.Tables(0).Rows(0).Item("protocol") = "BSAP" Then
                    lbStream.Visible = True
                    cmbStream.Visible = True
                    cmbStream.Items.Clear()
                    ' Offers streams 1 to no_of_stream. A count of zero leaves the list empty and
                    ' the stream stays at its default of 1 in fillGraph.
                    For i As Integer = 0 To ds.Tables(0).Rows(0).Item("no_of_stream") - 1
                        cmbStream.Items.Add(i + 1)
                    Next
                    If cmbStream.Items.Count > 0 Then
                        cmbStream.Text = cmbStream.Items.Item(0)
                    End If
                Else
                    lbStream.Visible = False
                    cmbStream.Visible = False
                End If
            Else
                lbStream.Visible = False
                cmbStream.Visible = False
            End If


            ' The date range is set before a parameter is chosen, so any graph drawn from that
            ' choice has a month to query.
            getDate()
            tcmbParameter.Text = tcmbParameter.Items(0)


        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmBarGraph_Load", Now)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub fillcombo(ByVal cmb As ToolStripComboBox, ByVal ds As DataSet, Optional ByVal item As String = "", Optional ByVal item1 As String = "")
        Try
            Dim i As Integer
            cmb.Items.Clear()
            ' Each row's ColumnName becomes one item, in query order. The list is cleared first,
            ' so repeated calls replace the items rather than append to them.
            For i = 0 To (ds.Tables(0).Rows.Count - 1)
                cmb.Items.Add(ds.Tables(0).Rows(i).Item("ColumnName"))
            Next
        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub RDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            HistoryType = 2

            ds = DAL.MakeSelectQuery(Constants.TBLROCCOLUMNHEADER, "nodeid = " + CStr(common.NodeId) + " and historytypeid=" + CStr(HistoryType) + "", "")
            fillcombo(tcmbParameter, ds, "ColumnName", "ColumnID")

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "RDaily_CheckedChanged", Now)
        End Try

    End Sub
    Private Sub RMinutely_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            HistoryType = 0
            ds = DAL.MakeSelectQuery(Constants.TBLROCCOLUMNHEADER, "nodeid = " + CStr(common.NodeId) + " and historytypeid=" + CStr(HistoryType) + "", "")
            fillcombo(tcmbParameter, ds, "ColumnName", "ColumnID")
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "RMinutely_CheckedChanged", Now)
        End Try

    End Sub
    Private Sub RHourly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            HistoryType = 1

            ds = DAL.MakeSelectQuery(Constants.TBLROCCOLUMNHEADER, "nodeid = " + CStr(common.NodeId) + " and historytypeid=" + CStr(HistoryType) + "", "")
            fillcombo(tcmbParameter, ds, "ColumnName", "ColumnID")
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "RHourly_CheckedChanged", Now)
        End Try

    End Sub
    Private Sub TabControlEX1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlEX1.DoubleClick
        TabControlEX1_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Month tab change: rebuilds the day tabs to fit the month, then redraws daily values for the
    ''' whole month.
    ''' </summary>
    Private Sub TabControlEX1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlEX1.SelectedIndexChanged
        Try
            ReDim GraphData(30, 1)
            For i = 0 To 30
                GraphData(i, 0) = day(i)
            Next
            ' Brings TabControlEX2 back to 31 day tabs by adding any of "29", "30", "31" that an
            ' earlier shorter month removed.
            If TabControlEX2.TabPages.Count = 28 Then
                TabControlEX2.TabPages.Insert(28, "29")
                TabControlEX2.TabPages.Insert(29, "30")
                TabControlEX2.TabPages.Insert(30, "31")
            ElseIf TabControlEX2.TabPages.Count = 29 Then
                TabControlEX2.TabPages.Insert(29, "30")
                TabControlEX2.TabPages.Insert(30, "31")
            ElseIf TabControlEX2.TabPages.Count = 30 Then
                TabControlEX2.TabPages.Insert(30, "31")
            End If

            ' Zero-based month indexes 3, 5, 8 and 10 are the 30-day months, so tab "31" is
            ' removed.
            If TabControlEX1.SelectedIndex = 3 Or TabControlEX1.SelectedIndex = 5 Or TabControlEX1.SelectedIndex = 8 Or TabControlEX1.SelectedIndex = 10 Then
                TabControlEX2.TabPages.RemoveAt(30)
            End If
            ' Index 1 is February: a year divisible by 4 keeps 29 tabs, any other year keeps 28.
            If TabControlEX1.SelectedIndex = 1 Then
                If CInt(tcmbYear.Text) Mod 4 = 0 Then
                    TabControlEX2.TabPages.RemoveAt(30)
                    TabControlEX2.TabPages.RemoveAt(29)
                Else
                    TabControlEX2.TabPages.RemoveAt(30)
                    TabControlEX2.TabPages.RemoveAt(29)
                    TabControlEX2.TabPages.RemoveAt(28)
                End If
            End If
            getDate()
            fillGraph()

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "TabControlEX1_SelectedIndexChanged", Now)
        End Try

    End Sub
    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        Try
            Dim Endindex As Integer
            Dim i As Integer
            Dim counter As Integer

            ' Acts only when the thumb is released, not on every intermediate scroll step.
            If e.Type = ScrollEventType.EndScroll Then
                If GraphDs.Tables(0).Rows.Count > 0 Then
                    AxMSChart1.Plot.Axis(0).AxisScale.Hide = False
                    ReDim GraphData(DivisonGap, 1)
                    counter = 0
                    Endindex = e.NewValue + DivisonGap
                    Dim startindex As Integer = e.NewValue
                    ' Clamps the window to the end of the data. With Maximum 100 and NewValue 70,
                    ' Endindex is 130, diff is 30, start becomes 40, and rows 40 to 100 are shown.
                    If Endindex > HScrollBar1.Maximum Then
                        Dim diff As Integer = Endindex - HScrollBar1.Maximum
                        startindex = startindex - diff
                    End If
                    Endindex = startindex + DivisonGap
                    For i = startindex To Endindex
                        ' Here the label is the raw time1 text rather than a day or hour number.
                        GraphData(counter, 0) = GraphDs.Tables(0).Rows(i)("time1") & ""
                        GraphData(counter, 1) = GraphDs.Tables(0).Rows(i)("value1")
                        counter = counter + 1
                    Next
                Else
                    AxMSChart1.Plot.Axis(0).AxisTitle.Text = "Date"
                    AxMSChart1.Plot.Axis(1).AxisTitle.Text = tcmbParameter.Text
                End If
                AxMSChart1.ChartData = GraphData
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "HScrollBar1_Scroll", Now)
        End Try

    End Sub
    ''' <summary>
    ''' Sets a whole-month daily range from the selected month tab text and the year. The end is the
    ''' month's last day at midnight; fillGraph stretches it to the end of that day.
    ''' </summary>
    Private Sub getDate()
        Try
            ' Any path through getDate switches the form back to the daily month view.
            HistoryType = 2
            'date to be selected
            If TabControlEX1.SelectedTab.Text = "JAN" Then

                Str_Dt = "1/1/" + tcmbYear.Text + ""
                End_Dt = "31/1/" + tcmbYear.Text + ""
            ElseIf TabControlEX1.SelectedTab.Text = "FEB" Then
                Str_Dt = "1/2/" + tcmbYear.Text + ""
                ' February ends on the 29th in years divisible by 4, matching the tab trimming in
                ' the month tab handler.
                If (CInt(tcmbYear.Text)) Mod 4 = 0 Then
                    End_Dt = "29/2/" + tcmbYear.Text + ""

                Else
                    End_Dt = "28/2/" + tcmbYear.Text + ""

                End If

            ElseIf TabControlEX1.SelectedTab.Text = "MAR" Then
                Str_Dt = "1/3/" + tcmbYear.Text + ""
                End_Dt = "31/3/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "APR" Then
                Str_Dt = "1/4/" + tcmbYear.Text + ""
                End_Dt = "30/4/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "MAY" Then
                Str_Dt = "1/5/" + tcmbYear.Text + ""
                End_Dt = "31/5/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "JUN" Then
                Str_Dt = "1/6/" + tcmbYear.Text + ""
                End_Dt = "30/6/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "JULY" Then
                Str_Dt = "1/7/" + tcmbYear.Text + ""
                End_Dt = "31/7/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "AUG" Then
                Str_Dt = "1/08/" + tcmbYear.Text + ""
                End_Dt = "31/08/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "SEP" Then
                Str_Dt = "1/9/" + tcmbYear.Text + ""
                End_Dt = "30/9/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "OCT" Then
                Str_Dt = "1/10/" + tcmbYear.Text + ""
                End_Dt = "31/10/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "NOV" Then

                Str_Dt = "1/11/" + tcmbYear.Text + ""
                End_Dt = "30/11/" + tcmbYear.Text + ""

            ElseIf TabControlEX1.SelectedTab.Text = "DEC" Then

                Str_Dt = "1/12/" + tcmbYear.Text + ""
                End_Dt = "31/12/" + tcmbYear.Text + ""

            End If
        Catch ex As Exception
            Throw
        End Try


    End Sub
    Private Sub TabControlEX2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlEX2.DoubleClick
        TabControlEX2_SelectedIndexChanged(sender, e)

    End Sub
    ''' <summary>
    ''' Day tab change: switches to hourly values for the chosen day of the selected month.
    ''' </summary>
    Private Sub TabControlEX2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlEX2.SelectedIndexChanged
        Try
            ReDim GraphData(23, 1)
            For i = 0 To 23
                GraphData(i, 0) = hour(i)
            Next

            getDateTime()
            fillGraph()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "TabControlEX2_SelectedIndexChanged", Now)
        End Try


    End Sub
    ''' <summary>
    ''' Builds a one-day range from the day tab text, the month tab position plus one, and the year.
    ''' Month tab index 2 with day tab "15" gives 15/3/Y 00:00:00 to 15/3/Y 23:59:59.
    ''' </summary>
    Private Sub getDateTime()
        Try
            HistoryType = 1
            Str_Dt = TabControlEX2.SelectedTab.Text + "/" + CStr(CInt(TabControlEX1.SelectedIndex.ToString()) + 1) + "/" + tcmbYear.Text + " 00:00:00"
            End_Dt = TabControlEX2.SelectedTab.Text + "/" + CStr(CInt(TabControlEX1.SelectedIndex.ToString()) + 1) + "/" + tcmbYear.Text + " 23:59:59"

        Catch ex As Exception
            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Draws the chosen column for the month (daily values, one bar a day) or the day (hourly
    ''' values, one bar an hour) that getDate / getDateTime set.
    ''' </summary>
    Private Sub fillGraph()
        Dim arr As New ArrayList
        Dim StreamNo As Integer = 1
        Dim idx, i As Integer
        Dim fmt() As String = {"d/M/yyyy", "d/M/yyyy HH:mm:ss"}
        ' Str_Dt is Nothing until getDate or getDateTime runs, and Nothing compares equal to "" in
        ' VB. Together with an empty parameter, this makes early calls return without querying.
        If tcmbParameter.Text = "" Or Str_Dt = "" Then Exit Sub
        If common.Protocol = "BSAP" AndAlso cmbStream.Text <> "" Then StreamNo = CInt(cmbStream.Text)
        S_dt = Str_Dt
        E_dt = End_Dt
        ' Both strings go through the same two formats: month ranges match d/M/yyyy and day ranges
        ' match the form with a time. Invariant culture keeps the day-first order fixed whatever
        ' the machine locale.
        SDt = DateTime.ParseExact(S_dt, fmt, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None)
        EDt = DateTime.ParseExact(E_dt, fmt, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None)
        If HistoryType = 2 Then
            ' Moves the month end from midnight to 23:59:59 of the last day so that day's rows are
            ' included. Its Day value also sizes the array: 31 for a 31-day month gives rows 0 to
            ' 30.
            EDt = EDt.AddDays(1).AddSeconds(-1)
            ReDim GraphData(EDt.Day - 1, 1)
            For i = 0 To EDt.Day - 1
                GraphData(i, 0) = day(i)
                ' Every slot starts at "0", so days or hours with no stored row still draw as
                ' zero-height bars.
                GraphData(i, 1) = "0"
            Next
        Else
            ReDim GraphData(23, 1)
            For i = 0 To 23
                GraphData(i, 0) = hour(i)
                GraphData(i, 1) = "0"
            Next
        End If
        ' The query takes alternating name and value entries, so each parameter name must be
        ' followed directly by its value.
        arr.Add("nodeId") : arr.Add(common.NodeId)
        arr.Add("StreamNo") : arr.Add(StreamNo)
        arr.Add("HistoryTypeId") : arr.Add(HistoryType)
        arr.Add("ColumnName") : arr.Add(tcmbParameter.Text)
        arr.Add("StartDate") : arr.Add(Format(SDt, "yyyy-MM-dd HH:mm:ss"))
        arr.Add("EndDate") : arr.Add(Format(EDt, "yyyy-MM-dd HH:mm:ss"))
        GraphDs = DAL.MakeQuery(Constants.QGRAPHDATA, arr)
        ' Each row is placed by its own timestamp rather than its position: daily rows go to day
        ' minus one and hourly rows go to the hour, 0 to 23. If two rows share a slot, the later
        ' one overwrites the earlier.
        For i = 0 To GraphDs.Tables(0).Rows.Count - 1
            If HistoryType = 2 Then
                idx = CDate(GraphDs.Tables(0).Rows(i)("time1")).Day - 1
            Else
                idx = CDate(GraphDs.Tables(0).Rows(i)("time1")).Hour
            End If
            GraphData(idx, 1) = GraphDs.Tables(0).Rows(i)("value1").ToString
        Next
        ' The scroll range covers the query rows, clamped at 0 when nothing came back.
        HScrollBar1.Maximum = Math.Max(GraphDs.Tables(0).Rows.Count - 1, 0)
        If HistoryType = 2 Then
            AxMSChart1.Plot.Axis(0).AxisTitle.Text = "Date"
        Else
            AxMSChart1.Plot.Axis(0).AxisTitle.Text = "Hour"
        End If
        AxMSChart1.Plot.Axis(1).AxisTitle.Text = tcmbParameter.Text
        AxMSChart1.ChartData = GraphData
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            My.Forms.frmBarGraphScaling.ShowDialog()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "ToolStripButton2_Click", Now)
        End Try
    End Sub
    Private Sub tcmbParameter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcmbParameter.SelectedIndexChanged
        Try
            fillGraph()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "tcmbParameter_SelectedIndexChanged", Now)
        End Try
    End Sub

    Private Sub tCmbGraphType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tCmbGraphType.SelectedIndexChanged
        Try
            ' First list entry draws 2D bars and the second draws 2D lines; any other entry leaves
            ' the chart type as it is.
            If tCmbGraphType.Text = tCmbGraphType.Items.Item(0) Then
                AxMSChart1.chartType = MSChart20Lib.VtChChartType.VtChChartType2dBar
            ElseIf tCmbGraphType.Text = tCmbGraphType.Items.Item(1) Then
                AxMSChart1.chartType = MSChart20Lib.VtChChartType.VtChChartType2dLine
            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "tCmbGraphType_SelectedIndexChanged", Now)
        End Try
    End Sub

    Private Sub tcmbYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcmbYear.SelectedIndexChanged
        Try
            ' With February selected, the month handler is rerun so the day tabs are retrimmed for
            ' the new year's leap status. Other months only need their range redone and the graph
            ' redrawn.
            If TabControlEX1.SelectedIndex = 1 Then
                TabControlEX1_SelectedIndexChanged(sender, e)
            Else
                getDate()
                fillGraph()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "tcmbYear_SelectedIndexChanged", Now)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            ColorDialog1.ShowDialog()
            ' Index -1 on DataPoints addresses the whole series, so the picked colour fills every
            ' bar of series 1. Each RGB channel is copied separately.
            AxMSChart1.Plot.SeriesCollection.Item(1).DataPoints.Item(-1).Brush.FillColor.Red = ColorDialog1.Color.R
            AxMSChart1.Plot.SeriesCollection.Item(1).DataPoints.Item(-1).Brush.FillColor.Green = ColorDialog1.Color.G
            AxMSChart1.Plot.SeriesCollection.Item(1).DataPoints.Item(-1).Brush.FillColor.Blue = ColorDialog1.Color.B
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "ToolStripButton3_Click", Now)
        End Try

    End Sub

    Private Sub AxMSChart1_MouseMoveEvent(ByVal sender As Object, ByVal e As AxMSChart20Lib._DMSChartEvents_MouseMoveEvent) Handles AxMSChart1.MouseMoveEvent

    End Sub

    ''' <summary>
    ''' A new stream redraws the selected month's daily view, because getDate resets the history
    ''' type to 2.
    ''' </summary>
    Private Sub cmbStream_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStream.SelectedIndexChanged
        Try
            getDate()
            fillGraph()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "cmbStream_SelectedIndexChanged", Now)
        End Try
    End Sub
End Class
