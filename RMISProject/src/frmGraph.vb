' Charts saved history values of one column for the current node over the period chosen in
' frmViewHistory, using an MSChart ActiveX control. Load fills the parameter list from the column
' headers, picks the first parameter and chart type, and shows a stream selector for BSAP nodes.
' Choosing a parameter runs fillGraph, which queries the rows into the shared ds field and draws
' the first window of points. The scroll bar and the Next button redraw other windows of that same
' ds, so they rely on fillGraph having run first. Save and print copy the chart to the clipboard
' as a bitmap and read it back.
Imports MSChart20Lib
Imports System
Imports System.IO.StringWriter

Public Class frmGraph
    Dim clmName As String
    ''' <summary>
    ''' prevSize and Size are the first and last row indexes of the window drawn by fillGraph and
    ''' btnNext; Size shadows the form's own Size property inside this class.
    ''' </summary>
    Dim prevSize As Integer
    Dim Size As Integer
    Dim ds As DataSet
    Dim dsdata As DataSet
    ''' <summary>
    ''' Two columns per point: column 0 holds the time as text and column 1 the value.
    ''' </summary>
    Dim GraphDATA(,) As String
    ''' <summary>
    ''' Window width for the scroll bar and fillGraph; because VB array bounds are inclusive, a
    ''' window holds DivisonGap + 1 points.
    ''' </summary>
    Public DivisonGap As Integer = 30
  Public Shared partType As VtChPartType


    ''' <summary>
    ''' Closing this form brings the history view back.
    ''' </summary>
    Private Sub frmGraph_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        frmViewHistory.Show()
    End Sub

    Private Sub frmGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.MdiParent = RMISMain
            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCCOLUMNHEADER, "HistoryTypeId = " & frmViewHistory.HistoryType & " and NodeId =  " & common.NodeId & "", "")
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                cmbParameter.Items.Add(ds.Tables(0).Rows(i)("ColumnName"))
            Next

            prevSize = 0

            ' With no column headers, Items(0) throws and the Catch logs it, so the stream
            ' controls below are never set up.
            cmbParameter.Text = cmbParameter.Items(0)
            cmbGraphType.Text = cmbGraphType.Items(0)

            Dim dsnode As DataSet = DAL.MakeSelectQuery(RMISConstant.Constants.TBLNODE, "pk_node_id = " & common.NodeId & "", "")
            If dsnode.Tables(0).Rows.Count > 0 Then
                ' Stored so that fillGraph knows whether a stream number applies.
                common.Protocol = dsnode.Tables(0).Rows(0)("protocol")
                If dsnode.Tables(0).Rows(0)("protocol") = "BSAP" Then
                    Me.lbStream.Visible = True
                    Me.cmbStream.Visible = True
                    Me.cmbStream.Items.Clear()
                    ' Offers streams 1 to no_of_stream; with zero streams the list stays empty and
                    ' fillGraph falls back to stream 1.
                    For i As Integer = 0 To dsnode.Tables(0).Rows(0)("no_of_stream") - 1
                        Me.cmbStream.Items.Add(i + 1)
                    Next
                    If Me.cmbStream.Items.Count > 0 Then
                        Me.cmbStream.Text = Me.cmbStream.Items(0)
                    End If
                Else
                    Me.lbStream.Visible = False
                    Me.cmbStream.Visible = False
                End If
            Else
                Me.lbStream.Visible = False
                Me.cmbStream.Visible = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmGraph_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Steps the window forward by 30 rows, a step that does not follow DivisonGap. With 100 rows
    ''' and Size = 30, it draws rows 30 to 60, so the last point of the previous window appears
    ''' again. Once Size reaches the last row, Size &lt;= prevSize and nothing changes.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        prevSize = Size
        Size = Math.Min(prevSize + 30, ds.Tables(0).Rows.Count - 1)
        If Size <= prevSize Then
            Size = prevSize
            Exit Sub
        End If

        ' The inclusive upper bound gives Size - prevSize + 1 rows, one per row in prevSize..Size.
        ReDim GraphDATA(Size - prevSize, 1)

        Dim j As Integer = 0
        For i As Integer = prevSize To Size
            GraphDATA(j, 0) = ds.Tables(0).Rows(i)("time1") & ""
            GraphDATA(j, 1) = ds.Tables(0).Rows(i)("value1")
            j += 1
        Next
        AxMSChart1.ChartData = GraphDATA
    End Sub  

    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        Try
            ' Redraws only when the thumb is released, not on every intermediate move.
            If e.Type = ScrollEventType.EndScroll Then

                If ds.Tables(0).Rows.Count > 0 Then

                    ReDim GraphDATA(DivisonGap, 1)

                    Dim j, a, c As Integer
                    j = 0
                    ' If the window would run past the last row, its start is pulled back so it
                    ' ends exactly on Maximum. With 100 rows (Maximum 99) and NewValue 80: c =
                    ' 110, k = 11, a = 69, and rows 69 to 99 are drawn. With fewer than DivisonGap
                    ' + 1 rows, a goes negative, Rows(a) throws and the Catch logs it.
                    c = e.NewValue + DivisonGap
                    a = e.NewValue
                    If c > Me.HScrollBar1.Maximum Then
                        Dim k As Integer = c - Me.HScrollBar1.Maximum
                        a = a - k
                    End If
                    c = a + DivisonGap
                    For i As Integer = a To c
                        GraphDATA(j, 0) = ds.Tables(0).Rows(i)("time1") & ""
                        GraphDATA(j, 1) = ds.Tables(0).Rows(i)("value1")
                        j = j + 1
                    Next i
                    AxMSChart1.ChartData = GraphDATA

                End If
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "HScrollBar1_Scroll", Now)
        End Try
    End Sub

    Private Sub cmbParameter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParameter.SelectedIndexChanged
        Try
            clmName = Me.cmbParameter.Text
            fillGraph()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "cmbParameter_SelectedIndexChanged", Now)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the saved values of the chosen column for the period of the history view and draws
    ''' the first DivisonGap + 1 of them; the scroll bar moves the window over the rest.
    ''' </summary>
    Public Sub fillGraph()
        Dim arr As New ArrayList
        Dim StreamNo As Integer = 1
        ' The stream number is sent only for BSAP nodes with a selected stream; every other case
        ' queries stream 1.
        If common.Protocol = "BSAP" AndAlso cmbStream.Text <> "" Then StreamNo = CInt(cmbStream.Text)
        ' The query parameters go in as alternating name and value entries.
        arr.Add("nodeId") : arr.Add(common.NodeId)
        arr.Add("StreamNo") : arr.Add(StreamNo)
        arr.Add("HistoryTypeId") : arr.Add(frmViewHistory.HistoryType)
        arr.Add("ColumnName") : arr.Add(clmName)
        ' Both period limits are passed as text in a fixed year-to-second format.
        arr.Add("StartDate") : arr.Add(Format(frmViewHistory.SDt, "yyyy-MM-dd HH:mm:ss"))
        arr.Add("EndDate") : arr.Add(Format(frmViewHistory.EDt, "yyyy-MM-dd HH:mm:ss"))
        ds = DAL.MakeQuery(RMISConstant.Constants.QGRAPHDATA, arr)
        prevSize = 0
        ' Last index of the first window. For example, 10 rows give 9, 100 rows give 30, and 0
        ' rows give -1.
        Size = Math.Min(ds.Tables(0).Rows.Count - 1, DivisonGap)
        HScrollBar1.Minimum = 0
        ' Max keeps Maximum at 0 or above when the query returns no rows.
        HScrollBar1.Maximum = Math.Max(ds.Tables(0).Rows.Count - 1, 0)
        ' For an empty result, one placeholder point with a blank label and value 0 replaces the
        ' previous chart.
        If Size < 0 Then
            ReDim GraphDATA(0, 1)
            GraphDATA(0, 0) = ""
            GraphDATA(0, 1) = "0"
        Else
            ReDim GraphDATA(Size, 1)
            For i As Integer = 0 To Size
                GraphDATA(i, 0) = ds.Tables(0).Rows(i)("time1") & ""
                GraphDATA(i, 1) = ds.Tables(0).Rows(i)("value1")
            Next
        End If
        AxMSChart1.Plot.Axis(VtChAxisId.VtChAxisIdX).AxisTitle.Text = "Date Time"
        AxMSChart1.Plot.Axis(VtChAxisId.VtChAxisIdY).AxisTitle.Text = clmName
        AxMSChart1.ChartData = GraphDATA
    End Sub

    Private Sub cmbGraphType_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGraphType.SelectedIndexChanged
        Try
            ' The first list entry selects bars and the second selects lines; any other text
            ' leaves the chart type as it is.
            If Me.cmbGraphType.Text = Me.cmbGraphType.Items(0) Then
                AxMSChart1.chartType = VtChChartType.VtChChartType2dBar
            ElseIf Me.cmbGraphType.Text = Me.cmbGraphType.Items(1) Then
                AxMSChart1.chartType = VtChChartType.VtChChartType2dLine
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "cmbGraphType_SelectedIndexChanged1", Now)
        End Try
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Try
            Dim Filename As String
            ' Reset clears any earlier file name, so a cancelled dialog leaves FileName empty and
            ' the method exits before saving.
            SaveFileDialog1.Reset()
            SaveFileDialog1.Filter = "Pictures (*.bmp)|*.bmp"
            SaveFileDialog1.ShowDialog()
            Dim obj As Bitmap
            Filename = SaveFileDialog1.FileName
            If Filename = "" Then Exit Sub
            ' EditCopy puts the chart on the clipboard, where it is read back as a Bitmap. If the
            ' clipboard holds no bitmap, obj is Nothing, Save throws and the Catch logs it.
            AxMSChart1.EditCopy()
            obj = Clipboard.GetDataObject().GetData(DataFormats.Bitmap, True)
            obj.Save(Filename, System.Drawing.Imaging.ImageFormat.Bmp)
            MsgBox("New file is created")
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "SaveToolStripButton_Click", Now)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' The dialog result is not checked, so cancelling still applies the colour the dialog
            ' already holds.
            ColorDialog1.ShowDialog()
            With AxMSChart1
                ' Index -1 addresses the first series as a whole rather than a single data point.
                .Plot.SeriesCollection.Item(1).DataPoints.Item(-1).Brush.FillColor.Red = ColorDialog1.Color.R
                .Plot.SeriesCollection.Item(1).DataPoints.Item(-1).Brush.FillColor.Green = ColorDialog1.Color.G
                .Plot.SeriesCollection.Item(1).DataPoints.Item(-1).Brush.FillColor.Blue = ColorDialog1.Color.B
            End With
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "ToolStripButton1_Click", Now)
        End Try
    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        Try
            Dim dlg As DialogResult
            PrintDialog1.Reset()
            dlg = PrintDialog1.ShowDialog()
            If dlg = System.Windows.Forms.DialogResult.OK Then
                ' The chart must be on the clipboard before Print, because PrintChartPage reads it
                ' from there.
                AxMSChart1.EditCopy()
                Using doc As New System.Drawing.Printing.PrintDocument()
                    doc.PrinterSettings = PrintDialog1.PrinterSettings
                    AddHandler doc.PrintPage, AddressOf PrintChartPage
                    doc.Print()
                End Using
                PrintDialog1.PrintToFile = True
                MsgBox("File is printed")
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "PrintToolStripButton_Click", Now)
        End Try
    End Sub

    Private Sub PrintChartPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Draws the copied bitmap at its own size from the top-left margin corner. HasMorePages is
        ' never set, so the output is a single page.
        Dim chartImage As Bitmap = Clipboard.GetDataObject().GetData(DataFormats.Bitmap, True)
        e.Graphics.DrawImage(chartImage, e.MarginBounds.Location)
    End Sub

  Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            frmGraphScaling.ShowDialog()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "ToolStripButton2_Click", Now)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Closing leads to Disposed, which shows frmViewHistory again.
        Me.Close()
    End Sub

    Private Sub AxMSChart1_PointSelected(ByVal sender As System.Object, ByVal e As AxMSChart20Lib._DMSChartEvents_PointSelectedEvent) Handles AxMSChart1.PointSelected

    End Sub
   
End Class
