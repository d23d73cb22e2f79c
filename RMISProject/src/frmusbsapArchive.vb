Imports CommonLib
''' <summary>
''' Windows form that reads a BSAP device's daily, hourly or minutely archive over the shared serial
''' link, shows the records in lsvArchive, and can save them to the database or to a tab-separated
''' file. Collection runs on the UI thread, and each wait loop pumps messages with DoEvents so Stop
''' and Timer2 can still be handled.
''' </summary>
Public Class frmusbsapArchive
  ''' <summary>
  ''' Set only by btnStop_Click and cleared at the start of each collect method. Loops check it only
  ''' between requests, so a stop takes effect after the current exchange finishes.
  ''' </summary>
  Private to_be_stop As Boolean
  ''' <summary>
  ''' Because they are Shared, the three flags keep their values across form instances and can be
  ''' set before the form loads. Load, both collect methods and SaveArchive read them to choose the
  ''' history type and the archive number.
  ''' </summary>
  Public Shared isDaily As Boolean
  Public Shared isHourly As Boolean
  Public Shared isMinutely As Boolean
  ''' <summary>
  ''' Builds every request string written to the port and decodes archived analog values in
  ''' fill_data_grid.
  ''' </summary>
  Private obj As BSAP = New BSAP

  Dim Poll_Bool As Boolean
  ''' <summary>
  ''' Holds the reply that Check_NeedPoll read after polling. Callers replace their own reply with
  ''' it when Check_NeedPoll returns True.
  ''' </summary>
  Dim G_Response As String
  Dim File_name As String
  ''' <summary>
  ''' Total field count of the archive, read from bytes 19-20 of each definition reply.
  ''' </summary>
  Dim no_of_field As Integer
  ''' <summary>
  ''' Number of records between the oldest and newest sequence numbers (ASEQ - OSEQ). It bounds the
  ''' data loops.
  ''' </summary>
  Dim TotalSeqNo As Integer
  Dim record_length As Integer
  Dim no_of_res As Integer
  Dim Ano As Integer
  ''' <summary>
  ''' Field names indexed from 0 in the order the definition pages return them. The array grows one
  ''' slot at a time with ReDim Preserve when a page goes past its bound.
  ''' </summary>
  Dim Field_name(70) As String
  Dim arrivdata(10) As String
  Dim lsvgrid As CommonControls.ListViewGrid
  ''' <summary>
  ''' The row currently being built. fill_data_grid appends sub-items to it, so a new item must be
  ''' assigned here before each call.
  ''' </summary>
  Dim LsvItem As CommonControls.ListViewItem
  Dim LsvItem1 As CommonControls.ListViewItem
  ''' <summary>
  ''' Buffers the rows of one data reply at indexes 1..no_of_res (index 0 is not used) so they can
  ''' be added to the grid in either order. It grows when a reply holds more than 10 records.
  ''' </summary>
  Dim tempLsvItem(10) As CommonControls.ListViewItem
  ''' <summary>
  ''' Set by Timer2_Tick. The reply wait loops end on it when no bytes arrive in time.
  ''' </summary>
  Dim TimeOut As Boolean = False

  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Does nothing when not connected. Controls stay locked until the collection method, or the
  ''' error handler here, re-enables them.
  ''' </summary>
  Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
    ' Controls are disabled first, so the user cannot start a second collection or close the form
    ' while the collect methods pump messages.
    Try
      If connected = True Then

        btnCollect.Enabled = False
        btnStop.Enabled = True
        btnSave.Enabled = False
        btnClose.Enabled = False
        chkNew.Enabled = False
        If isDaily = True Then
          lblMsg.Text = "Collecting Daily Archive..."
        ElseIf isHourly = True Then
          lblMsg.Text = "Collecting Hourly Archive..."
        ElseIf isMinutely = True Then
          lblMsg.Text = "Collecting Minutely Archive..."
        End If
        Prg1.Visible = True
        Prg1.Value = 0
        If Prg1.Value = Prg1.Maximum Then
          Prg1.Value = 0
        End If
        Prg1.Value = Prg1.Value + 5
        ' Lets the status labels and progress bar repaint before the long, message-pumping
        ' exchange begins.
        System.Windows.Forms.Application.DoEvents()
        lblMsg.Visible = True
        lblrecno.Text = ""
        lblrecno.Visible = True
        lblWait.Visible = True
        System.Windows.Forms.Application.DoEvents()

        collectArchive(BSAPCommon.slaveaddress)
      End If
    Catch ex As Exception
      ' The collect methods rethrow every exception, so this handler has to put the buttons and
      ' labels back into their idle state after logging the error.
      SystemErrorLog(ex, Me.Name, "btnCollect_Click", Now)
      Prg1.Visible = False
      btnCollect.Enabled = True
      btnStop.Enabled = False
      btnSave.Enabled = True
      btnClose.Enabled = True
      chkNew.Enabled = True
      lblMsg.Visible = False
      lblrecno.Visible = False
      lblWait.Visible = False
    End Try
  End Sub


  ''' <summary>
  ''' Only raises the flag. The active loop sees it on its next condition check, keeps the rows
  ''' already collected, and still runs the save and finish code.
  ''' </summary>
  Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
    to_be_stop = True
  End Sub
  ''' <summary>
  ''' Runs whenever this radio's state changes, checked or not, and sets the flags so that only
  ''' isDaily is True.
  ''' </summary>
  Private Sub RDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDaily.CheckedChanged
    Try
      isDaily = True
      isHourly = False
      isMinutely = False
    Catch ex As Exception
      SystemErrorLog(ex, Me.Name, "RDaily_CheckedChanged", Now)
    End Try
  End Sub

  Private Sub RHourly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RHourly.CheckedChanged
    Try
      isDaily = False
      isHourly = True
      isMinutely = False
    Catch ex As Exception
      SystemErrorLog(ex, Me.Name, "RHourly_CheckedChanged", Now)
    End Try
  End Sub

  Private Sub RMinutely_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RMinutely.CheckedChanged
    Try
      isDaily = False
      isHourly = False
      isMinutely = True
    Catch ex As Exception
      SystemErrorLog(ex, Me.Name, "RMinutely_CheckedChanged", Now)
    End Try
  End Sub
  ''' <summary>
  ''' Chooses the newest-first walk when chkNew is checked and the oldest-first walk otherwise. The
  ''' argument is not passed on: both callees read BSAPCommon.slaveaddress directly.
  ''' </summary>
  Sub collectArchive(ByVal slave_address As String)
    Try
      If chkNew.Checked Then
        collectNewFirst()
      Else
        collectOldFirst()
      End If

    Catch ex As Exception
      Throw

    End Try

  End Sub
  ''' <summary>
  ''' Asks for the archive's sequence numbers, pages through the field definitions to build the grid
  ''' columns, then requests data blocks from ASEQ downward until TotalSeqNo records arrive, a reply
  ''' is empty, or Stop is pressed. Each exchange empties the port, writes the request, waits for
  ''' the first bytes or Timer2, waits another 250 ms, and appends whatever else arrived.
  ''' </summary>
  Sub collectNewFirst()
    Try
      Dim Response As String
      Dim Request As String
      Dim ArchiveNo As Integer
      Dim Tot_rec_collected As Integer
      Dim res As String
      to_be_stop = False
      Dim isfinish As Boolean = False
      If isDaily = True Then
        ' Each stream owns three consecutive archive numbers: hourly 1, daily 2, minutely 3. For
        ' example, daily on stream 2 gives 2 + 1*3 = 5. If no flag is set, ArchiveNo stays 0.
        ArchiveNo = 2 + (BSAPCommon.streamNo - 1) * 3
      ElseIf isHourly = True Then
        ArchiveNo = 1 + (BSAPCommon.streamNo - 1) * 3
      ElseIf isMinutely = True Then
        ArchiveNo = 3 + (BSAPCommon.streamNo - 1) * 3
      End If
      ' The bar is reset to zero when it reaches its maximum, so it cycles as a busy indicator
      ' rather than showing real progress.
      If Prg1.Value = Prg1.Maximum Then
        Prg1.Value = 0
      End If
      Prg1.Value = Prg1.Value + 5
      System.Windows.Forms.Application.DoEvents()
      Request = obj.Get_Archive_no_of_rec(BSAPCommon.slaveaddress, ArchiveNo)
      RMISMain.objComm.Output = Request
      LogGen(Request, "Collect New First Archive number")

      Response = ""
      TimeOut = False
      ' Timer2's Interval is wait_time (set in Load). Its Tick can only fire while DoEvents pumps
      ' messages in the loop below.
      Timer2.Start()

      Do Until Len(Response) > 0 Or TimeOut = True
        System.Windows.Forms.Application.DoEvents()
        Response = RMISMain.objComm.Input
      Loop
      ' The first bytes may be only part of the reply. This fixed 250 ms pause lets the rest
      ' arrive before it is appended.
      Do Until Timer.wait_for_milli_seconds(250) = True
        'Wait
      Loop
      Response = Response & RMISMain.objComm.Input
      TimeOut = False
      Timer2.Stop()
      LogGen(Response, "Archive Response")

      ' A reply of 11 to 25 characters is handled as one that needs a poll. In that case the poll
      ' reply replaces it, and an up-ack is sent before parsing.
      Poll_Bool = Check_NeedPoll(Response)
      If Poll_Bool = True Then
        Response = G_Response
        UP_ACK_Routing()
      End If
      Dim pat As String
      Dim rep1 As String
      ' Replace from position 1 with no count collapses every doubled DLE (Chr 16) into one. For
      ' example, bytes 16,16,16,16 become 16,16.
      pat = Chr(16) & Chr(16)
      rep1 = Chr(16)
      Response = Replace(Response, pat, rep1, 1)
      ' Without MICROFLOW the count and definition replies carry one leading byte, dropped as
      ' frmBsapArchive does; the data replies are read in place.
      If Not BSAPCommon.MICROFLOW Then Response = Mid(Response, 2)
      If Prg1.Value = Prg1.Maximum Then
        Prg1.Value = 0
      End If
      Prg1.Value = Prg1.Value + 5
      System.Windows.Forms.Application.DoEvents()
      res = Response
      ' A count reply must be longer than 25 characters to hold the three sequence numbers.
      ' Anything shorter is reported as an invalid archive number.
      If Len(Response) > 25 Then
        ' Each sequence number is two bytes, low byte first. For example, bytes 10 and 1 give 10 +
        ' 256*1 = 266.
        BSAPCommon.ASEQ = Asc(Mid(res, 21, 1)) + (256 * Asc(Mid(res, 22, 1)))
        BSAPCommon.OSEQ = Asc(Mid(res, 23, 1)) + (256 * Asc(Mid(res, 24, 1)))
        BSAPCommon.RSEQ = Asc(Mid(res, 25, 1)) + (256 * Asc(Mid(res, 26, 1)))
        If BSAPCommon.ASEQ = 0 Then
          Tot_rec_collected = 0
        End If
        isfinish = False
        Dim k As Integer
        k = 0
        Dim tf As Integer
        tf = 0
        Dim invalid_num As Integer
        invalid_num = 0
        ' NME is a shared block size. It starts at 4 records and is shrunk below when the walk
        ' nears OSEQ.
        BSAPCommon.NME = 4

        Do Until isfinish = True Or to_be_stop = True
          ' k is the index of the first field wanted. Each page advances it by the number of
          ' fields returned, so the next request continues where this one stopped.
          Request = obj.Get_Archive_Defination(BSAPCommon.slaveaddress, ArchiveNo, k)
          If Prg1.Value = Prg1.Maximum Then
            Prg1.Value = 0
          End If
          Prg1.Value = Prg1.Value + 5

          System.Windows.Forms.Application.DoEvents()
          ' Reading Input before writing drops any stale bytes, so they are not mistaken for the
          ' reply.
          Response = RMISMain.objComm.Input
          RMISMain.objComm.Output = Request
          LogGen(Request, "Collect Archive Definition")
          Response = ""

          TimeOut = False
          Timer2.Start()

          Do Until Len(Response) > 0 Or TimeOut = True
            System.Windows.Forms.Application.DoEvents()
            Response = RMISMain.objComm.Input
          Loop
          Do Until Timer.wait_for_milli_seconds(250) = True
            'Wait
          Loop
          Response = Response & RMISMain.objComm.Input
          TimeOut = False
          Timer2.Stop()
          LogGen(Response, "Archive definition reply")
          Poll_Bool = Check_NeedPoll(Response)
          If Poll_Bool = True Then
            Response = G_Response
            UP_ACK_Routing()
          End If
          If Prg1.Value = Prg1.Maximum Then
            Prg1.Value = 0
          End If
          Prg1.Value = Prg1.Value + 5
          System.Windows.Forms.Application.DoEvents()
          ' A reply of 22 characters or less counts as invalid. The fourth invalid reply aborts
          ' the collection.
          If Len(Response) > 22 Then
            pat = Chr(16) & Chr(16)
            rep1 = Chr(16)
            Response = Replace(Response, pat, rep1, 1)
            If Not BSAPCommon.MICROFLOW Then Response = Mid(Response, 2)
            res = Response
            ' In a definition page, bytes 19-20 hold the total field count, byte 21 the fields in
            ' this page, and names are 17 characters long starting at byte 43, every 27 bytes.
            ' With 3 fields in the page, the names come from 43, 70 and 97, and k advances by 3.
            File_name = Mid(Response, 22, 9)
            no_of_field = Asc(Mid(Response, 19, 1)) + Asc(Mid(Response, 20, 1)) * 256
            tf = tf + Asc(Mid(Response, 21, 1))
            ' The page loop stops once the running count tf equals the total from the reply.
            If tf = no_of_field Then
              isfinish = True
            End If
            Dim p As Integer
            p = 43
            Dim j As Integer
            For j = 1 To Asc(Mid(Response, 21, 1))
              If k > UBound(Field_name) Then
                ReDim Preserve Field_name(k)
              End If
              Field_name(k) = Mid(Response, p, 17)
              p = p + 27
              k = k + 1
            Next
          Else
            invalid_num = invalid_num + 1
            If invalid_num > 3 Then
              MsgBox("Invalid File Defination")
              Prg1.Visible = False
              btnCollect.Enabled = True
              btnStop.Enabled = False
              btnSave.Enabled = True
              btnClose.Enabled = True
              chkNew.Enabled = True
              lblMsg.Visible = False
              lblrecno.Visible = False
              lblWait.Visible = False
              Exit Sub

            End If

          End If

        Loop
        ' Column 0 has zero width and no header, column 1 holds the time, and columns 2 and 3 hold
        ' the two ID values. Field columns start at index 4. fill_data_grid appends sub-items in
        ' this same order, and SaveArchive and record_length depend on it.
        lsvArchive.Columns.Clear()
        lsvArchive.Items.Clear()
        lsvArchive.Columns.Add("")
        lsvArchive.Columns.Item(0).Width = 0
        lsvArchive.Columns.Add("Time ::                               ")
        lsvArchive.Columns(1).Width = 200
        lsvArchive.Columns.Add("Globla ID       ")
        lsvArchive.Columns.Add("Local ID        ")
        Dim j1 As Integer
        For j1 = 0 To tf - 1
          lsvArchive.Columns.Add(Field_name(j1))
          lsvArchive.Columns.Item(j1 + 4).Width = 100
        Next
        ' Bytes 10 and 11 of the last definition reply must both be zero to continue. The pairs
        ' 135/129 and 135/130 are reported as an invalid file number and an invalid field number;
        ' any other pair just resets the form.
        If Asc(Mid(Response, 10, 1)) = 0 And Asc(Mid(Response, 11, 1)) = 0 Then
          Dim bl As Boolean
          bl = False
          invalid_num = 0
          TotalSeqNo = BSAPCommon.ASEQ - BSAPCommon.OSEQ
          k = BSAPCommon.ASEQ

          BSAPCommon.NME = 4

          ' Example with ASEQ=10, OSEQ=3 and NME=4: TotalSeqNo is 7. The first pass requests from
          ' k=6. On the second pass k would be 2, which is below OSEQ, so it is clamped to 3 and
          ' NME becomes 7 - 4 = 3, the records still missing.
          Do Until bl = True Or to_be_stop = True
            If k > BSAPCommon.NME Then
              k = k - BSAPCommon.NME

              If k < BSAPCommon.OSEQ Then
                k = BSAPCommon.OSEQ
                BSAPCommon.NME = TotalSeqNo - Tot_rec_collected
              End If
            Else
              ' When k is at or below the block size, the walk restarts at 0 and the block is
              ' limited to what is left. This also covers archives with fewer than 4 records.
              k = 0
              If TotalSeqNo < BSAPCommon.NME Then
                BSAPCommon.NME = TotalSeqNo
              Else
                BSAPCommon.NME = TotalSeqNo - Tot_rec_collected
              End If
            End If
            ' Waits wait_time + 1000 ms before each data request, which paces the device between
            ' blocks.
            Do Until Timer.wait_for_milli_seconds(wait_time + 1000) = True
              'Wait
            Loop
            Request = obj.Get_Archive_Data(BSAPCommon.slaveaddress, ArchiveNo, k)
            If Prg1.Value = Prg1.Maximum Then
              Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            System.Windows.Forms.Application.DoEvents()
            Response = RMISMain.objComm.Input
            RMISMain.objComm.Output = Request
            LogGen(Request, "Collect New First Archive")
            Response = ""
            TimeOut = False
            Timer2.Start()

            Do Until Len(Response) > 0 Or TimeOut = True
              System.Windows.Forms.Application.DoEvents()

              Response = RMISMain.objComm.Input
            Loop
            Do Until Timer.wait_for_milli_seconds(250) = True
              'Wait
            Loop
            Response = Response & RMISMain.objComm.Input
            TimeOut = False
            Timer2.Stop()
            LogGen(Response, "Archive Response")

            Poll_Bool = Check_NeedPoll(Response)
            If Poll_Bool = True Then
              Response = G_Response
              UP_ACK_Routing()
            End If
            If Prg1.Value = Prg1.Maximum Then
              Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            System.Windows.Forms.Application.DoEvents()
            pat = Chr(16) & Chr(16)
            rep1 = Chr(16)
            Response = Replace(Response, pat, rep1, 1)
            res = Response

            If Len(Response) > 20 Then
              ' Each record has 8 header bytes plus 4 bytes per field. With 5 fields the grid has
              ' 9 columns, so (9 - 3)*4 + 4 = 28 bytes.
              record_length = ((lsvArchive.Columns.Count - 1 - 2) * 4) + 4
              ' Byte 18 gives the number of records in this reply. The records start at byte 21,
              ' one after another.
              no_of_res = Asc(Mid(Response, 18, 1))
              Dim p As Integer
              p = 21
              Ano = 0
              Dim j As Integer
              If no_of_res > UBound(tempLsvItem) Then
                ReDim Preserve tempLsvItem(no_of_res)
              End If
              For j = 1 To no_of_res
                LsvItem = New CommonControls.ListViewItem()
                fill_data_grid(Mid(Response, p, record_length))
                p = p + record_length
                tempLsvItem(j) = LsvItem
                Ano += 1
                ' The counter is capped at ASEQ. It is compared with TotalSeqNo below to end the
                ' walk.
                If Tot_rec_collected < BSAPCommon.ASEQ Then
                  Tot_rec_collected = Tot_rec_collected + 1
                End If
              Next
              ' With chkNew checked, as it is on entry, each reply's records are added last to
              ' first. Together with the downward walk, the grid then lists the newest records
              ' first.
              If chkNew.Checked = True Then
                For j = Ano To 1 Step -1
                  lsvArchive.Items.Add(tempLsvItem(j))
                  System.Windows.Forms.Application.DoEvents()
                Next
              Else
                For j = 1 To Ano
                  lsvArchive.Items.Add(tempLsvItem(j))
                  System.Windows.Forms.Application.DoEvents()
                Next
              End If
              If no_of_res = 0 Then
                bl = True
              End If
              If Tot_rec_collected >= TotalSeqNo Then
                bl = True

              End If
            Else
              ' After the fourth short data reply the link is marked off-line. With connected
              ' False, btnCollect_Click does nothing until the connection is re-established.
              invalid_num = invalid_num + 1
              If invalid_num > 3 Then
                connected = False
                Prg1.Visible = False
                btnCollect.Enabled = True
                btnStop.Enabled = False
                btnSave.Enabled = True
                btnClose.Enabled = True
                chkNew.Enabled = True
                lblMsg.Visible = False
                lblrecno.Visible = False
                lblWait.Visible = False
                MsgBox("Error occured in communication")
                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                Exit Sub
              End If
            End If
          Loop
          ' Rows are saved to the database only when the grid has rows and columns and NodeId is
          ' not 999999, the same value for which Load skips the database lookup.
          If lsvArchive.Items.Count <> 0 And lsvArchive.Columns.Count <> 0 And NodeId <> 999999 Then
            SaveArchive()
          End If
          Prg1.Visible = False
          lblMsg.Visible = False
          lblrecno.Visible = False
          lblWait.Visible = False
          MsgBox("Collected")
          btnCollect.Enabled = True
          btnStop.Enabled = False
          btnSave.Enabled = True
          btnClose.Enabled = True
          chkNew.Enabled = True
        Else
          If Asc(Mid(Response, 10, 1)) = 135 And Asc(Mid(Response, 11, 1)) = 129 Then
            MsgBox("Invalid File Number")
          ElseIf Asc(Mid(Response, 10, 1)) = 135 And Asc(Mid(Response, 11, 1)) = 130 Then
            MsgBox("Invalid Field Number")
          End If
          Prg1.Visible = False
          btnCollect.Enabled = True
          btnStop.Enabled = False
          btnSave.Enabled = True
          btnClose.Enabled = True
          chkNew.Enabled = True
          lblMsg.Visible = False
          lblrecno.Visible = False
          lblWait.Visible = False
        End If

      Else
        MsgBox("Invalid Archive Number")
        Prg1.Visible = False
        btnCollect.Enabled = True
        btnStop.Enabled = False
        btnSave.Enabled = True
        btnClose.Enabled = True
        chkNew.Enabled = True
        lblMsg.Visible = False
        lblrecno.Visible = False
        lblWait.Visible = False
        Exit Sub
      End If
    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' Same exchange and parsing as collectNewFirst, except that k starts at OSEQ and moves upward by
  ''' the number of records each reply returns. Rows are shown in arrival order, and lblrecno
  ''' reports the count. When chkStartDate is checked, the first data request selects records by the
  ''' picked date instead of by sequence number.
  ''' </summary>
  Sub collectOldFirst()
    Try
      Dim Response As String
      Dim Request As String
      Dim ArchiveNo As Integer
      Dim Tot_rec_collected As Integer
      Dim res As String
      to_be_stop = False
      Dim isfirst As Boolean
      Dim isfinish As Boolean = False
      isfirst = True
      If isDaily = True Then
        ArchiveNo = 2 + (BSAPCommon.streamNo - 1) * 3
      ElseIf isHourly = True Then
        ArchiveNo = 1 + (BSAPCommon.streamNo - 1) * 3
      ElseIf isMinutely = True Then
        ArchiveNo = 3 + (BSAPCommon.streamNo - 1) * 3
      End If

      ' The count request is built before the progress update, but nothing is sent until Output is
      ' written below.
      Request = obj.Get_Archive_no_of_rec(BSAPCommon.slaveaddress, ArchiveNo)

      If Prg1.Value = Prg1.Maximum Then
        Prg1.Value = 0
      End If
      Prg1.Value = Prg1.Value + 5
      System.Windows.Forms.Application.DoEvents()
      RMISMain.objComm.Output = Request
      LogGen(Request, "Collect Old First Archive")
      Response = ""
      TimeOut = False
      Timer2.Start()
      Do Until Len(Response) > 0 Or TimeOut = True
        System.Windows.Forms.Application.DoEvents()
        Response = RMISMain.objComm.Input
      Loop
      Do Until Timer.wait_for_milli_seconds(250) = True
        'Wait
      Loop
      Response = Response & RMISMain.objComm.Input
      TimeOut = False
      Timer2.Stop()
      Poll_Bool = Check_NeedPoll(Response)
      If Poll_Bool = True Then
        Response = G_Response
        UP_ACK_Routing()
      End If
      If Prg1.Value = Prg1.Maximum Then
        Prg1.Value = 0
      End If
      Prg1.Value = Prg1.Value + 5
      System.Windows.Forms.Application.DoEvents()
      Dim pat As String
      Dim rep1 As String
      pat = Chr(16) & Chr(16)
      rep1 = Chr(16)
      Response = Replace(Response, pat, rep1, 1)
      ' The leading-byte drop happens before logging here, so this log shows the trimmed reply,
      ' unlike collectNewFirst.
      If Not BSAPCommon.MICROFLOW Then Response = Mid(Response, 2)
      LogGen(Response, "Archive Response")

      res = Response
      If Len(Response) > 25 Then
        BSAPCommon.ASEQ = Asc(Mid(res, 21, 1)) + (256 * Asc(Mid(res, 22, 1)))
        BSAPCommon.OSEQ = Asc(Mid(res, 23, 1)) + (256 * Asc(Mid(res, 24, 1)))
        BSAPCommon.RSEQ = Asc(Mid(res, 25, 1)) + (256 * Asc(Mid(res, 26, 1)))
        If BSAPCommon.ASEQ = 0 Then
          Tot_rec_collected = 0
        End If
        isfinish = False
        Dim k As Integer
        k = 0
        Dim tf As Integer
        tf = 0
        Dim invalid_num As Integer
        invalid_num = 0
        BSAPCommon.NME = 4
        Do Until isfinish = True Or to_be_stop = True
          Request = obj.Get_Archive_Defination(BSAPCommon.slaveaddress, ArchiveNo, k)
          If Prg1.Value = Prg1.Maximum Then
            Prg1.Value = 0
          End If
          Prg1.Value = Prg1.Value + 5
          System.Windows.Forms.Application.DoEvents()

          Response = RMISMain.objComm.Input
          RMISMain.objComm.Output = Request
          LogGen(Request, "Collect Archive Definition")
          Response = ""
          If Prg1.Value = Prg1.Maximum Then
            Prg1.Value = 0
          End If
          Prg1.Value = Prg1.Value + 5
          System.Windows.Forms.Application.DoEvents()
          TimeOut = False
          Timer2.Start()

          Do Until Len(Response) > 0 Or TimeOut = True
            System.Windows.Forms.Application.DoEvents()

            Response = RMISMain.objComm.Input
          Loop
          Do Until Timer.wait_for_milli_seconds(250) = True
            'Wait
          Loop
          Response = Response & RMISMain.objComm.Input
          TimeOut = False
          Timer2.Stop()
          LogGen(Response, "Archive Response")

          Poll_Bool = Check_NeedPoll(Response)
          If Poll_Bool = True Then
            Response = G_Response
            UP_ACK_Routing()
          End If

          If Len(Response) > 22 Then
            pat = Chr(16) & Chr(16)
            rep1 = Chr(16)
            Response = Replace(Response, pat, rep1, 1)
            If Not BSAPCommon.MICROFLOW Then Response = Mid(Response, 2)
            res = Response
            File_name = Mid(Response, 22, 9)
            no_of_field = Asc(Mid(Response, 19, 1)) + Asc(Mid(Response, 20, 1)) * 256
            tf = tf + Asc(Mid(Response, 21, 1))
            If tf = no_of_field Then
              isfinish = True
            End If
            Dim p As Integer
            p = 43
            Dim j As Integer
            For j = 1 To Asc(Mid(Response, 21, 1))
              If k > UBound(Field_name) Then
                ReDim Preserve Field_name(k)
              End If
              Field_name(k) = Mid(Response, p, 17)
              p = p + 27
              k = k + 1
            Next
          Else
            invalid_num = invalid_num + 1
            If invalid_num > 3 Then
              MsgBox("Invalid File Defination")
              Prg1.Visible = False
              btnCollect.Enabled = True
              btnStop.Enabled = False
              btnSave.Enabled = True
              btnClose.Enabled = True
              chkNew.Enabled = True
              lblMsg.Visible = False
              lblrecno.Visible = False
              lblWait.Visible = False
              Exit Sub

            End If
          End If
        Loop
        lsvArchive.Columns.Clear()
        lsvArchive.Items.Clear()
        lsvArchive.Columns.Add("")
        lsvArchive.Columns.Item(0).Width = 0
        lsvArchive.Columns.Add("Time ::                               ")
        lsvArchive.Columns(1).Width = 200
        lsvArchive.Columns.Add("Globla ID       ")
        lsvArchive.Columns.Add("Local ID        ")
        ' Unlike collectNewFirst, the field columns keep their default width.
        Dim j1 As Integer
        For j1 = 0 To tf - 1
          lsvArchive.Columns.Add(Field_name(j1))
        Next

        If Asc(Mid(Response, 10, 1)) = 0 And Asc(Mid(Response, 11, 1)) = 0 Then
          Dim bl As Boolean
          bl = False
          invalid_num = 0
          TotalSeqNo = BSAPCommon.ASEQ - BSAPCommon.OSEQ
          ' Starts at the oldest sequence number and walks forward.
          k = BSAPCommon.OSEQ

          BSAPCommon.NME = 4

          Do Until bl = True Or to_be_stop = True

            If chkStartDate.Checked Then
              If isfirst Then
                ' Only the first request in a by-date run uses the date. Later requests continue
                ' from the k that its reply returned.
                Request = obj.Get_Archive_DataByDate(BSAPCommon.slaveaddress, ArchiveNo, k, dtpStartDate.Value.Date)
              Else
                Request = obj.Get_Archive_Data(BSAPCommon.slaveaddress, ArchiveNo, k)

              End If
            Else

              Request = obj.Get_Archive_Data(BSAPCommon.slaveaddress, ArchiveNo, k)
            End If
            If Prg1.Value = Prg1.Maximum Then
              Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            System.Windows.Forms.Application.DoEvents()
            Response = RMISMain.objComm.Input
            RMISMain.objComm.Output = Request
            LogGen(Request, "Collect Archive")
            Response = ""
            TimeOut = False
            Timer2.Start()
            Do Until Len(Response) > 0 Or TimeOut = True
              System.Windows.Forms.Application.DoEvents()
              Response = RMISMain.objComm.Input
            Loop
            Do Until Timer.wait_for_milli_seconds(250) = True
              'Wait
            Loop
            Response = Response & RMISMain.objComm.Input
            TimeOut = False
            Timer2.Stop()

            LogGen(Response, "Archive Response")
            Poll_Bool = Check_NeedPoll(Response)
            If Poll_Bool = True Then
              Response = G_Response
              UP_ACK_Routing()
            End If
            If Prg1.Value = Prg1.Maximum Then
              Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            System.Windows.Forms.Application.DoEvents()
            pat = Chr(16) & Chr(16)
            rep1 = Chr(16)
            Response = Replace(Response, pat, rep1, 1)
            res = Response
            If Len(Response) > 20 Then
              record_length = ((lsvArchive.Columns.Count - 1 - 2) * 4) + 4
              no_of_res = Asc(Mid(Response, 18, 1))
              ' Moves k past the records just received so the next request continues after them.
              ' For example, k=3 with 4 records gives 7.
              k = k + no_of_res

              If chkStartDate.Checked = True Then
                If isfirst = True Then
                  ' On the first by-date reply, byte 17 being zero ends the loop. k is then taken
                  ' from bytes 19-20, replacing the k + no_of_res step above.
                  If Asc(Mid(Response, 17, 1)) = 0 Then
                    bl = True
                  End If
                  k = Asc(Mid(Response, 19, 1)) + (256 * Asc(Mid(Response, 20, 1)))
                  isfirst = False
                End If
              End If
              Dim p As Integer
              p = 21
              Ano = 0
              Dim j As Integer
              If no_of_res > UBound(tempLsvItem) Then
                ReDim Preserve tempLsvItem(no_of_res)
              End If
              For j = 1 To no_of_res

                LsvItem = New CommonControls.ListViewItem()

                fill_data_grid(Mid(Response, p, record_length))

                p = p + record_length
                Ano = Ano + 1
                tempLsvItem(j) = LsvItem
                ' The counter stops growing once it passes TotalSeqNo. The test below ends the
                ' loop when the count reaches TotalSeqNo.
                If Tot_rec_collected <= TotalSeqNo Then
                  Tot_rec_collected = Tot_rec_collected + 1
                End If
                ' Shows progress such as "Record (12/40)". The label refreshes on the DoEvents
                ' calls that follow.
                lblrecno.Text = "Record (" & Tot_rec_collected & "/" & TotalSeqNo & ")"
              Next
              If chkNew.Checked = True Then
                For j = Ano To 1 Step -1
                  lsvArchive.Items.Add(tempLsvItem(j))
                  System.Windows.Forms.Application.DoEvents()
                Next
              Else
                For j = 1 To Ano
                  lsvArchive.Items.Add(tempLsvItem(j))
                  System.Windows.Forms.Application.DoEvents()
                Next
              End If
              If no_of_res = 0 Then
                bl = True
              End If
              If Tot_rec_collected >= TotalSeqNo Then
                bl = True

              End If
            Else
              invalid_num = invalid_num + 1
              If invalid_num > 3 Then
                connected = False
                MsgBox("Error occured in communication")
                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                Prg1.Visible = False
                btnCollect.Enabled = True
                btnStop.Enabled = False
                btnSave.Enabled = True
                btnClose.Enabled = True
                chkNew.Enabled = True
                lblMsg.Visible = False
                lblrecno.Visible = False
                lblWait.Visible = False
                Exit Sub

              End If

            End If
          Loop
          If lsvArchive.Items.Count <> 0 And lsvArchive.Columns.Count <> 0 And NodeId <> 999999 Then
            SaveArchive()
          End If
          Prg1.Value = Prg1.Maximum
          Prg1.Visible = False
          lblMsg.Visible = False
          lblrecno.Visible = False
          lblWait.Visible = False
          MsgBox("Collected")
          btnCollect.Enabled = True
          btnStop.Enabled = False
          btnSave.Enabled = True
          btnClose.Enabled = True
          chkNew.Enabled = True
        Else
          If Asc(Mid(Response, 10, 1)) = 135 And Asc(Mid(Response, 11, 1)) = 129 Then
            MsgBox("Invalid File Number")
          ElseIf Asc(Mid(Response, 10, 1)) = 135 And Asc(Mid(Response, 11, 1)) = 130 Then
            MsgBox("Invalid Field Number")
          End If
          Prg1.Visible = False
          btnCollect.Enabled = True
          btnStop.Enabled = False
          btnSave.Enabled = True
          btnClose.Enabled = True
          chkNew.Enabled = True
          lblMsg.Visible = False
          lblrecno.Visible = False
          lblWait.Visible = False
        End If

      Else
        MsgBox("Invalid Archive Number")
        Prg1.Visible = False
        btnCollect.Enabled = True
        btnStop.Enabled = False
        btnSave.Enabled = True
        btnClose.Enabled = True
        chkNew.Enabled = True
        lblMsg.Visible = False
        lblrecno.Visible = False
        lblWait.Visible = False
        Exit Sub
      End If
    Catch ex As Exception
      Throw

    End Try
  End Sub
  ''' <summary>
  ''' Sends a poll frame when the reply length is strictly between 10 and 25 characters, waits
  ''' wait_time once, and stores a single read in G_Response. For example, a 15-character reply
  ''' triggers a poll, while 8 or 40 characters return False and leave the port untouched.
  ''' Reassigning the Response parameter does not change the caller's variable, which is why the
  ''' reply is returned through G_Response.
  ''' </summary>
  Public Function Check_NeedPoll(ByVal Response As String) As Boolean
    Try
      If Len(Response) > 10 And Len(Response) < 26 Then
        Dim poll_req As String
        poll_req = obj.POLL_RTU_New(BSAPCommon.slaveaddress)
        LogGen(poll_req, "Check need Pol Req")
        RMISMain.objComm.Output = poll_req
        Response = ""
        Do Until Timer.wait_for_milli_seconds(wait_time) = True
          'wait
        Loop
        Response = RMISMain.objComm.Input
        LogGen(Response, "Check need Pol Response")
        G_Response = Response
        Return True
      End If
      Return False
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Sends the up-ack frame after a poll, waits wait_time, and reads and logs the reply, which is
  ''' then discarded.
  ''' </summary>
  Sub UP_ACK_Routing()
    Try
      Dim up_ack_req As String
      up_ack_req = obj.POLL_RTU_UpAck(BSAPCommon.slaveaddress)
      LogGen(up_ack_req, "Up Ack Request")
      RMISMain.objComm.Output = up_ack_req
      Dim re As String
      re = ""
      Do Until Timer.wait_for_milli_seconds(wait_time) = True
        'wait
      Loop
      re = RMISMain.objComm.Input
      LogGen(re, "Up Ack Response")
    Catch ex As Exception
      Throw
    End Try
  End Sub
  ''' <summary>
  ''' Decodes one record into LsvItem. Bytes 1-2 give days after 31 Dec 1976, bytes 3-4 give the
  ''' time of day in 4-second units, bytes 7-8 and 5-6 fill columns 2 and 3 in that order, and each
  ''' later group of 4 bytes is one field value.
  ''' </summary>
  Private Sub fill_data_grid(ByVal res As String)
    Try
      Dim arcDateTime As DateTime = New DateTime(1976, 12, 31)
      Dim d_from_76_31, sec, hh, mm As Double
      Dim h, m, s As Integer
      Dim st, dt As String
      ' For example, a day count of 1 gives 1 Jan 1977. The Date is converted to text in the
      ' current culture's format.
      d_from_76_31 = Asc(Mid(res, 1, 1)) + (256 * Asc(Mid(res, 2, 1)))
      dt = arcDateTime.AddDays(d_from_76_31)
      sec = (Asc(Mid(res, 3, 1)) + (256 * Asc(Mid(res, 4, 1))))
      ' A raw value of 900 gives 3600 seconds, which splits into h=1, m=0, s=0.
      sec = sec * 4
      h = sec \ 3600
      sec = sec Mod 3600
      m = sec \ 60
      sec = sec Mod 60
      s = sec
      mm = Asc(Mid(res, 5, 1)) + (256 * Asc(Mid(res, 6, 1)))
      hh = Asc(Mid(res, 7, 1)) + (256 * Asc(Mid(res, 8, 1)))
      ' Parts are not zero-padded, so the result reads "1:0:0". SaveArchive later parses this
      ' cell's text back into a Date, so it must stay in a format that can be parsed.
      st = h & ":" & m & ":" & s
      dt = dt & "   " & st
      LsvItem.SubItems.Add(dt)
      LsvItem.SubItems.Add(hh)
      LsvItem.SubItems.Add(mm)
      Dim i, t As Integer
      t = 9
      ' One value per field column. The loop count equals the number of columns after the first
      ' four, so it matches record_length.
      For i = 1 To lsvArchive.Columns.Count - 1 - 3
        ' Each 4-byte value is decoded by obj.Analog_arc and rounded to common.Precision decimal
        ' places.
        LsvItem.SubItems.Add(Math.Round((obj.Analog_arc(Mid(res, t, 4))), common.Precision))
        t = t + 4
      Next
      LsvItem.Font = New Font("Verdana", 9, FontStyle.Regular)
    Catch ex As Exception
      Throw
    End Try
  End Sub

  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    Try
      ' With an empty grid nothing happens. A cancelled dialog leaves FileName empty, so no file
      ' is written.
      If lsvArchive.Items.Count > 0 Then
        SaveFileDialog1.Reset()
        SaveFileDialog1.Filter = "*.xls|*.xls"
        SaveFileDialog1.ShowDialog()
        Dim file_name As String
        file_name = SaveFileDialog1.FileName
        If file_name <> "" Then
          Save_Excel_File(file_name)
        End If
      End If
    Catch ex As Exception
      SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
    End Try
  End Sub
  ''' <summary>
  ''' Writes tab-separated text even with an .xls name. Output mode replaces an existing file. Each
  ''' row begins with CRLF, so the file ends without one.
  ''' </summary>
  Sub Save_Excel_File(ByVal file_name As String)
    Try
      Dim fn As Long
      fn = FreeFile()
      FileOpen(fn, file_name, OpenMode.Output)
      Dim strHeader, strData As String
      Dim i, j As Integer
      ' Starts at column 1, skipping the hidden empty column. Each header is followed by a tab,
      ' and Print adds no line break.
      For i = 1 To lsvArchive.Columns.Count - 1
        strHeader = lsvArchive.Columns(i).Text & Chr(9)
        Print(fn, strHeader)
      Next
      For j = 0 To lsvArchive.Items.Count - 1
        strData = ""
        ' Each data row starts with CRLF so it lands on a new line after the header or the
        ' previous row.
        strData = strData & Chr(13) & Chr(10)
        For i = 1 To lsvArchive.Columns.Count - 1
          strData = strData & lsvArchive.Items(j).SubItems(i).Text & Chr(9)
        Next
        strData = strData
        Print(fn, strData)
      Next
      FileClose(fn)
      MsgBox("New File is Created..")
    Catch ex As Exception
      Throw

    End Try
  End Sub


  ''' <summary>
  ''' Restores the main window title, which Load had extended with the node text.
  ''' </summary>
  Private Sub frmBsapArchive_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    RMISMain.Text = "Remote Management Information System "
  End Sub

  ''' <summary>
  ''' Fills dtpStartDate with the latest time already stored for this node, stream and history type,
  ''' so a by-date collection can resume from there. When there is no row, the value is null, or
  ''' NodeId is 999999, today's date is used.
  ''' </summary>
  Private Sub frmUBsapArchive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    RMISMain.Text = "Remote Management Information System " & Node.Text
    Dim ds As DataSet
    Dim htid As Integer
    Dim alValue As New ArrayList
    Try
      ' Same mapping SaveArchive uses for its history type.
      If isMinutely = True Then
        htid = 0
      ElseIf isHourly = True Then
        htid = 1
      ElseIf isDaily = True Then
        htid = 2
      End If

      If NodeId <> 999999 Then
        alValue.Add("nodeId")
        alValue.Add(NodeId)
        alValue.Add("StreamNo")
        alValue.Add(BSAPCommon.streamNo)
        alValue.Add("HistoryTypeId")
        alValue.Add(htid)
        ds = DAL.MakeQuery(RMISConstant.Constants.QMAXTIME, alValue)
        If ds.Tables(0).Rows.Count > 0 Then
          If ds.Tables(0).Rows(0)("MaxTime") Is DBNull.Value Then
            dtpStartDate.Value = Now.Date
          Else
            dtpStartDate.Value = ds.Tables(0).Rows(0)("MaxTime")
          End If
        Else
          dtpStartDate.Value = Now.Date
        End If
      Else
        dtpStartDate.Value = Now.Date
      End If
      lsvArchive.Items.Clear()
      lsvArchive.Columns.Clear()
      ' The reply timeout for every request equals wait_time.
      Timer2.Interval = wait_time
    Catch ex As Exception
      SystemErrorLog(ex, Me.Name, "frmUBsapArchive_Load", Now)
    End Try
  End Sub

  ''' <summary>
  ''' Stops itself first so it triggers only one collection per start, then runs the same path as
  ''' pressing Collect.
  ''' </summary>
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    Timer1.Stop()
    btnCollect_Click(sender, New System.EventArgs)
  End Sub
  ''' <summary>
  ''' Saves the grid to three tables in order: column headers, then time stamps, then values that
  ''' refer to both by ID. Only hourly and daily archives are saved, so minutely data is never
  ''' written.
  ''' </summary>
  Sub SaveArchive()
    Try
      '-------<Recent enn =0 & hourly=1 & daily=2>--------
      Dim datimestr As String
      Dim tdex As Date
      Dim hr As Integer
      Dim dr() As DataRow
      Dim dr1() As DataRow
      Dim dr2() As DataRow
      Dim ds As DataSet
      Dim ds1 As DataSet
      Dim ds2 As DataSet
      Dim _dt As DataTable
      Dim columnid As Integer
      Dim i, j, k As Integer
      Dim colH As New tROCColumnHeader
      Dim timeS As New tROCTimeStamp
      Dim data As New tROCData
      Dim tsID As Integer
      Dim nr As DataRow
      If isMinutely = True Then
        hr = 0
      ElseIf isHourly = True Then
        hr = 1
      ElseIf isDaily = True Then
        hr = 2
      End If
      If hr = 1 Or hr = 2 Then
        '------<ColumnHeader>-------
        _dt = New DataTable
        _dt.Columns.Add("ColumnId")
        _dt.Columns.Add("ColumnName")
        _dt.Columns.Add("HistoryTypeId")
        _dt.Columns.Add("NodeID")
        _dt.Columns.Add("StreamNo")
        ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCCOLUMNHEADER, "HistoryTypeId = " & hr & " and nodeid = " & NodeId & " and StreamNo = " & BSAPCommon.streamNo & "", "")
        If Prg1.Value = Prg1.Maximum Then
          Prg1.Value = 0
        End If
        Prg1.Value = Prg1.Value + 5
        System.Windows.Forms.Application.DoEvents()
        ' Columns from index 4 are the field columns. Only names not yet stored for this node,
        ' stream and type are queued, and InsertQuery writes the queued rows using colH as the
        ' field template.
        For j = 4 To lsvArchive.Columns.Count - 1
          dr = ds.Tables(0).Select("columnname='" & lsvArchive.Columns(j).Text & "'")
          If dr.Length <= 0 Then
            nr = _dt.NewRow
            nr(1) = lsvArchive.Columns(j).Text
            nr(2) = hr
            nr(3) = NodeId
            nr(4) = BSAPCommon.streamNo
            _dt.Rows.Add(nr)
          End If
        Next j
        colH.ColumnID = 0
        colH.ColumnName = ""
        colH.HistoryTypeID = 0
        colH.NodeID = 1
        colH.StreamNo = BSAPCommon.streamNo
        k = DAL.InsertQuery(_dt, colH.FieldName, colH.ToArray, RMISConstant.Constants.TBLROCCOLUMNHEADER)
        '-----<TimeStampHeader>--------
        _dt = New DataTable
        _dt.Columns.Add("TimeStampID")
        _dt.Columns.Add("Time1")
        _dt.Columns.Add("HistoryTypeId")
        _dt.Columns.Add("NodeId")
        _dt.Columns.Add("StreamNo")
        For i = 0 To lsvArchive.Items.Count - 1
          If Prg1.Value = Prg1.Maximum Then
            Prg1.Value = 0
          End If
          Prg1.Value = Prg1.Value + 5
          System.Windows.Forms.Application.DoEvents()
          ' The table is queried again for every row so time stamps inserted earlier in this loop
          ' are seen. That way a time appearing twice in the grid is stored once.
          ds1 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTIMESTAMP, "HistoryTypeId = " & hr & " and nodeid = " & NodeId & " and StreamNo = " & BSAPCommon.streamNo & "", "")
          ' The cell text is parsed into a Date and converted back to text, so the filter compares
          ' against the same format that was stored.
          tdex = lsvArchive.Items(i).SubItems(1).Text
          datimestr = tdex
          dr = ds1.Tables(0).Select("time1='" & datimestr & "'")
          If dr.Length <= 0 Then
            timeS.TimeStampID = 0
            timeS.Time1 = lsvArchive.Items(i).SubItems(1).Text
            timeS.HistoryTypeID = hr
            timeS.NodeID = NodeId
            timeS.StreamNo = BSAPCommon.streamNo
            k = DAL.MakeInsertQuery(RMISConstant.Constants.TBLROCTIMESTAMP, timeS.ToArray, timeS.FieldName)
          End If
        Next i
        '--------<Data Sub area>---------
        _dt = New DataTable
        _dt.Columns.Add("DataID")
        _dt.Columns.Add("ColumnID")
        _dt.Columns.Add("TimeStampID")
        _dt.Columns.Add("HistoryTypeID")
        _dt.Columns.Add("Value1")
        ' Both tables are read again after the inserts above so the new IDs can be found.
        ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCCOLUMNHEADER, "HistoryTypeId = " & hr & " and nodeid =" & NodeId & " and StreamNo = " & BSAPCommon.streamNo & "", "")
        ds1 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTIMESTAMP, "HistoryTypeId = " & hr & " and nodeid= " & NodeId & " and StreamNo = " & BSAPCommon.streamNo & "", "time1 desc")
        For i = 0 To lsvArchive.Items.Count - 1
          If Prg1.Value = Prg1.Maximum Then
            Prg1.Value = 0
          End If
          Prg1.Value = Prg1.Value + 5
          System.Windows.Forms.Application.DoEvents()
          ' Requeried for each row so values inserted for earlier rows count as already present.
          ds2 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCDATA, "HistoryTypeId = " & hr & "", "")
          tdex = lsvArchive.Items(i).SubItems(1).Text
          datimestr = tdex
          dr = ds1.Tables(0).Select("Time1='" & datimestr & "'")
          ' Relies on stage two having stored every grid time. If a time is not found, indexing
          ' row 0 throws, and btnCollect_Click logs the error and resets the form.
          tsID = dr(0)("TimeStampID")
          For j = 4 To lsvArchive.Columns.Count - 1
            dr1 = ds.Tables(0).Select("columnname='" & lsvArchive.Columns(j).Text & "'")
            columnid = dr1(0)("ColumnID")
            ' A value is inserted only if no value exists yet for this time stamp and column, so
            ' collecting the same period again adds no duplicates.
            dr2 = ds2.Tables(0).Select("timestampid='" & tsID & "' and columnid = '" & columnid & "'")
            If dr2.Length <= 0 Then
              data.DataID = 0
              data.ColumnID = columnid
              data.TimeStampID = tsID
              data.HistoryTypeID = hr
              ' The cell holds the value already rounded by fill_data_grid, converted back with
              ' CDbl.
              data.Value1 = CDbl(lsvArchive.Items(i).SubItems(j).Text)
              k = DAL.MakeInsertQuery(RMISConstant.Constants.TBLROCDATA, data.ToArray, data.FieldName)
            End If
          Next j
        Next i
      End If
    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' Marks the current wait as timed out and stops, so each Start gives one timeout period.
  ''' </summary>
  Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
    TimeOut = True
    Timer2.Stop()
  End Sub

  ''' <summary>
  ''' Keeps the two options opposite. Unchecking chkNew checks chkStartDate, whose handler then
  ''' disables chkNew until the date option is cleared again.
  ''' </summary>
  Private Sub chkNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNew.CheckedChanged
    If chkNew.Checked Then
      chkStartDate.Checked = False
    Else
      chkStartDate.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Checking the date option forces the oldest-first walk by clearing and disabling chkNew.
  ''' Unchecking it re-enables chkNew but does not check it.
  ''' </summary>
  Private Sub chkStartDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStartDate.CheckedChanged
    If chkStartDate.Checked Then
      chkNew.Checked = False
      chkNew.Enabled = False
      dtpStartDate.Enabled = True
    Else
      chkNew.Enabled = True
      dtpStartDate.Enabled = False
    End If
  End Sub
End Class
