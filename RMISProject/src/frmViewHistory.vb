' Shows a node's saved history in Grid for a chosen period, lets the user stop a running read,
' export the grid as tab-separated text, or switch to frmGraph. Load reads the node's protocol
' into common.Protocol and, for BSAP nodes, fills the stream list. The radio handlers set
' HistoryType, which decides how CollectData builds the time range. btnCollect locks the buttons
' and calls CollectData, which queries the data, fills the grid and unlocks the buttons. While it
' runs, btnSave sets to_be_stop, which the fill loop checks on every row.
Imports CommonLib

Partial Public Class frmViewHistory
    ''' <summary>
    ''' Also passed to the queries as HistoryTypeId.
    ''' </summary>
    Public HistoryType As Integer ' 2 for daily and 1 for hourly
    ''' <summary>
    ''' Set by CollectData from SDt and EDt through the default Date-to-String conversion.
    ''' </summary>
    Public S_dt As String
    Public E_dt As String
    Public SDt As Date
    Public EDt As Date
    ''' <summary>
    ''' When True, Load hides btnGraph.
    ''' </summary>
    Public On_Off_View As Boolean
    ''' <summary>
    ''' Cancel flag for the fill loop in CollectData; cleared on load and again when CollectData
    ''' ends.
    ''' </summary>
    Private to_be_stop As Boolean
    Private Shared objFrm As Object

    Private Sub frmViewHistory_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RMISMain.Text = "Remote Management Information System"

        ' The connection controls are restored only when no connection is open.
        If common.connected = False Then
            RMISMain.NewToolStripButton.Enabled = True
            RMISMain.NewToolStripMenuItem.Enabled = True
            RMISMain.OpenToolStripButton.Enabled = True
            RMISMain.OpenToolStripMenuItem.Enabled = True
            RMISMain.DirectConnectToolStripMenuItem.Enabled = True
            RMISMain.ToolStripButton1.Enabled = True
            RMISMain.DiscToolStrip.Enabled = False
        End If

    End Sub

    Private Sub frmViewHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim stream_num As Integer
        Try
            ' Reads the node's row by common.NodeId; its protocol is kept in common.Protocol for
            ' the later handlers.
            With DAL.MakeSelectQuery(RMISConstant.Constants.TBLNODE, "pk_node_id = " & common.NodeId & "", "")
                If .Tables(0).Rows.Count > 0 Then
                    common.Protocol = .Tables(0).Rows(0).Item("protocol")
                    If .Tables(0).Rows(0).Item("protocol") = "BSAP" Then
                        GroupBox2.Visible = True
                        cmbStream.Items.Clear()
                        ' Streams are listed from 1, e.g. no_of_stream = 3 gives items 1, 2 and 3
                        ' with 1 preselected; a value of 0 leaves the list empty, so Collect will
                        ' ask for a stream.
                        For stream_num = 0 To .Tables(0).Rows(0).Item("no_of_stream") - 1
                            cmbStream.Items.Add(stream_num + 1)
                        Next
                        If cmbStream.Items.Count > 0 Then
                            cmbStream.Text = cmbStream.Items(0)
                        End If
                    Else
                        GroupBox2.Visible = False
                    End If
                Else
                    GroupBox2.Visible = False
                End If
            End With
            Me.MdiParent = RMISMain
            RMISMain.Text = "Remote Management Information System--> History of Node: -" & common.NodeName
            to_be_stop = False
            If On_Off_View = True Then
                btnGraph.Visible = False
            Else
                btnGraph.Visible = True
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmViewHistory_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Daily history uses whole days, so the time pickers are turned off.
    ''' </summary>
    Private Sub RDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDaily.CheckedChanged
        Try
            HistoryType = 2
            dtpSTime.Enabled = False
            dtpeTime.Enabled = False
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "RDaily_CheckedChanged", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Hourly history combines each date with its time picker, so the time pickers are turned on.
    ''' </summary>
    Private Sub RHourly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RHourly.CheckedChanged
        Try
            HistoryType = 1
            dtpSTime.Enabled = True
            dtpeTime.Enabled = True
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "RHourly_CheckedChanged", Now)
        End Try
    End Sub

    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Try
            ' Only btnSave, which stops the read, stays usable while data is collected;
            ' CollectData restores the buttons when it finishes.
            btnCollect.Enabled = False
            btnSave.Enabled = True
            btnGraph.Enabled = False
            btnClose.Enabled = False
            btnSaveToExcel.Enabled = False
            Grid.Clear()

            If common.Protocol = "BSAP" Then
                ' A BSAP node needs a stream, so without one the buttons are put back and nothing
                ' is read.
                If cmbStream.Text = "" Then
                    MsgBox("Select stream")
                    cmbStream.Focus()
                    btnCollect.Enabled = True
                    btnSave.Enabled = False
                    btnGraph.Enabled = True
                    btnClose.Enabled = True
                    btnSaveToExcel.Enabled = True
                    Exit Sub
                End If
            End If
            Call CollectData()

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnCollect_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the node's saved history of the chosen type and period into Grid: one column per saved
    ''' column header, one row per time stamp.
    ''' </summary>
    Private Sub CollectData()
        Dim arr As ArrayList
        Dim dsMax, dsCol, dsData As DataSet
        Dim StreamNo As Integer = 1
        Dim i, r, c As Integer
        Dim lastTime As String = Nothing
        Try
            ' Non-BSAP nodes always use stream 1.
            If common.Protocol = "BSAP" Then StreamNo = CInt(cmbStream.Text)
            If HistoryType = 1 Then
                SDt = dtpDate.Value.Date.Add(dtpSTime.Value.TimeOfDay)
                EDt = dtpEDate.Value.Date.Add(dtpeTime.Value.TimeOfDay)
            Else
                SDt = dtpDate.Value.Date
                ' E.g. start and end dates both on one day give 00:00:00 to 23:59:59 of that day.
                EDt = dtpEDate.Value.Date.AddDays(1).AddSeconds(-1)
            End If
            S_dt = SDt
            E_dt = EDt
            arr = New ArrayList
            ' Name/value pairs in turn; the same list is reused, so the first two queries get
            ' three pairs and the data query gets five.
            arr.Add("nodeId") : arr.Add(common.NodeId)
            arr.Add("StreamNo") : arr.Add(StreamNo)
            arr.Add("HistoryTypeId") : arr.Add(HistoryType)
            dsMax = DAL.MakeQuery(RMISConstant.Constants.QMAXTIME, arr)
            ' No rows or a null MaxTime means nothing was ever saved for this node, stream and
            ' type, so the period isn't queried.
            If dsMax.Tables(0).Rows.Count = 0 OrElse dsMax.Tables(0).Rows(0)("MaxTime") Is DBNull.Value Then
                MsgBox("No history is saved for this node")
            Else
                dsCol = DAL.MakeQuery(RMISConstant.Constants.QCOLUMNHEADER1, arr)
                arr.Add("StartDate") : arr.Add(Format(SDt, "yyyy-MM-dd HH:mm:ss"))
                arr.Add("EndDate") : arr.Add(Format(EDt, "yyyy-MM-dd HH:mm:ss"))
                dsData = DAL.MakeQuery(RMISConstant.Constants.QHISTORICALDATA, arr)
                ' Row 0 is the header; column 0 holds the time and columns 1 to n follow the order
                ' of dsCol.
                Grid.Rows = 1
                Grid.Cols = dsCol.Tables(0).Rows.Count + 1
                Grid.set_TextMatrix(0, 0, "Date Time")
                For c = 0 To dsCol.Tables(0).Rows.Count - 1
                    Grid.set_TextMatrix(0, c + 1, dsCol.Tables(0).Rows(c)("ColumnName").ToString)
                Next
                r = 0
                For i = 0 To dsData.Tables(0).Rows.Count - 1
                    ' Lets the UI process a click on btnSave in the middle of the loop, so
                    ' to_be_stop can change.
                    Application.DoEvents()
                    If to_be_stop Then Exit For
                    ' A new grid row starts only when Time1 differs from the previous data row,
                    ' e.g. (10:00,A), (10:00,B), (11:00,A) give two grid rows; equal times must
                    ' arrive next to each other to share a row.
                    If dsData.Tables(0).Rows(i)("Time1").ToString <> lastTime Then
                        lastTime = dsData.Tables(0).Rows(i)("Time1").ToString
                        r = r + 1
                        Grid.Rows = r + 1
                        Grid.set_TextMatrix(r, 0, lastTime)
                    End If
                    ' Each value goes under the header with the same ColumnID; a value whose
                    ' ColumnID has no header is not shown.
                    For c = 0 To dsCol.Tables(0).Rows.Count - 1
                        If dsCol.Tables(0).Rows(c)("ColumnID").ToString = dsData.Tables(0).Rows(i)("ColumnID").ToString Then
                            Grid.set_TextMatrix(r, c + 1, dsData.Tables(0).Rows(i)("Value1").ToString)
                        End If
                    Next
                Next
                ' r stays 0 when the period had no rows or the read was stopped before the first
                ' one.
                If r = 0 Then MsgBox("No history is saved for this period")
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "CollectData", Now)
        End Try
        ' Placed after the Try block so the flag and the buttons are reset even when the read
        ' fails.
        to_be_stop = False
        btnCollect.Enabled = True
        btnSave.Enabled = False
        btnGraph.Enabled = True
        btnClose.Enabled = True
        btnSaveToExcel.Enabled = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraph.Click
        Try
            If common.Protocol = "BSAP" Then
                If cmbStream.Text = "" Then
                    MsgBox("Select stream")
                    cmbStream.Focus()
                    Exit Sub
                End If
            End If
            ' This form is hidden, not closed, so its fields stay set while frmGraph is shown.
            Me.Hide()
            frmGraph.Show()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnGraph_Click", Now)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Serves as the stop button during collection: the fill loop sees the flag and exits.
        to_be_stop = True
    End Sub

    ''' <summary>
    ''' Embeds a form in Panel3 through late binding; TopLevel must be False before a form can be
    ''' added as a child control, and Dock Fill sizes it to the panel. Errors go to the caller.
    ''' </summary>
    Private Sub FormShow(ByRef obj As Object)
        Try
            Panel3.Visible = True
            obj.toplevel = False
            Panel3.Controls.Add(obj)
            obj.Dock = DockStyle.Fill
            obj.BringToFront()
            obj.Show()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnSaveToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveToExcel.Click
        Try
            If Grid.Rows > 0 Then
                Dim FileName As String
                SaveFileDialog1.Reset()
                ' The result of ShowDialog isn't checked; after Reset, a cancelled dialog leaves
                ' FileName empty, and the empty name is skipped below.
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                FileName = SaveFileDialog1.FileName
                If (FileName <> "") Then
                    Call save_to_File(FileName)
                End If
            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnExcel_Click", Now)
        End Try
    End Sub

    Private Sub save_to_File(ByVal file_path As String)
        Dim FILE_NAME As String = file_path
        ' Append mode creates the file if it is missing; otherwise the rows go after its existing
        ' contents.
        Dim objFilestream As New System.IO.FileStream(FILE_NAME, System.IO.FileMode.Append, System.IO.FileAccess.Write, System.IO.FileShare.Read)
        Dim objstreamWriter As New System.IO.StreamWriter(objFilestream)
        Try
            objstreamWriter.BaseStream.Seek(0, System.IO.SeekOrigin.End)
            Dim rows As Integer
            Dim cols As Integer
            Dim fileContent As String
            For rows = 0 To Grid.Rows - 1
                fileContent = ""
                For cols = 0 To Grid.Cols - 1
                    ' Each cell, the last one included, is followed by a tab; each grid row,
                    ' header included, becomes one line.
                    fileContent = fileContent & Grid.get_TextMatrix(rows, cols) & vbTab
                Next
                objstreamWriter.WriteLine(fileContent)
            Next
            objstreamWriter.Close()
            MsgBox("New file is created")
        Catch ex As Exception
            Throw
        Finally
            ' Runs on both success and failure; closing the writer a second time after the Close
            ' in Try has no further effect.
            objstreamWriter.Close()
        End Try
    End Sub

End Class
