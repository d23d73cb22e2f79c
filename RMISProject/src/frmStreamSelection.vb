' Lets the user pick the flow calculation method for four streams and writes any changed picks to
' the RTU over the BSAP link. The combo boxes C1 to C4 each show the same method list and are
' preset from entries 1 to 4 of the parameter values held by frmBSAPMain. Apply compares the picks
' with those values and sends only the differing ones, in batches of at most five. It logs each
' frame and reply, then reloads the data and closes frmBSAPMain. Update re-reads the values
' without writing anything.
Imports CommonLib.Communication

Public Class frmStreamSelection

    ''' <summary>
    ''' LoadStream replaces this with frmBSAPMain's array. Arrays are reference types, so this form
    ''' then reads the same array, with indices 1 to 4 matching C1 to C4.
    ''' </summary>
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    ''' <summary>
    ''' Guards btnApply_Click against re-entry, because its DoEvents calls can dispatch a second
    ''' click while a write is still running.
    ''' </summary>
    Dim exchanging As Boolean = False

    Dim para_val_55(200) As String
    Dim msd_val_55(200) As String
    Dim bool_val(200) As String
    Dim signal_name_55(200) As String
    Dim unit_str_55(200) As String

    Dim total_para As Integer
    Dim obj As New BSAP
    Dim logical_on(50) As String
    Dim logical_off(50) As String
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim G_Response As String
    Dim button_num As Integer
    ''' <summary>
    ''' Timer1_Tick sets this to end the reply wait loop in btnApply_Click, and it is cleared before
    ''' each wait.
    ''' </summary>
    Dim TimeOut As Boolean = False
    Dim TempText5 As String
    Dim TempText6 As String

    Dim TempText7 As String
    Dim StreamDt As DataTable

    ''' <summary>
    ''' Restores the main window title that Load extended and clears the child flag.
    ''' </summary>
    Private Sub frmStreamSelection_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmStreamSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadAgain = False
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            Me.UseWaitCursor = False
            set_right()
            ' Each combo gets its own DataTable. Combos bound to one shared table would share a
            ' position through the form's BindingContext, so a pick in one combo would move all
            ' four.
            MakeDt()
            fillcombo(C1, StreamDt, "MethodType", "SrNo")
            MakeDt()
            fillcombo(C2, StreamDt, "MethodType", "SrNo")
            MakeDt()
            fillcombo(C3, StreamDt, "MethodType", "SrNo")
            MakeDt()
            fillcombo(C4, StreamDt, "MethodType", "SrNo")
            LoadStream()
            ' Timer1 bounds how long Apply waits for a reply, and the same wait_time also spaces
            ' the frames.
            Timer1.Interval = CInt(wait_time)

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmConstants_Load", Now)
        End Try


    End Sub

    ''' <summary>
    ''' Without admin status or the "01" right on G_StreamSelection, the user can view the
    ''' selections but cannot apply them.
    ''' </summary>
    Private Sub set_right()
        If G_IsAdmin = False And Check_Right(G_StreamSelection, "01") = False Then
            btnApply.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Stops itself after the first tick, so TimeOut is raised once per wait.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub


    Private Sub fillcombo(ByVal cmb As CommonControls.ComboBox, ByVal dt As DataTable, ByVal item As String, Optional ByVal item1 As String = "")
        Try

            ' DataSource is cleared first and set last, so the new member names are in place when
            ' the binding happens.
            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            cmb.DataSource = dt

        Catch ex As Exception
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Builds the method list with the display text in MethodType and the stored value in SrNo. For
    ''' example, picking AGA7 gives a SelectedValue of "7". The values are strings so they compare
    ''' directly with the entries of para_val.
    ''' </summary>
    Private Sub MakeDt()
        StreamDt = New DataTable
        StreamDt.Columns.Add("SrNo") '' Serial Number
        StreamDt.Columns.Add("MethodType") '' Method Type
        Dim rowNew As DataRow = Nothing
        rowNew = StreamDt.NewRow
        rowNew(0) = "0"
        rowNew(1) = "Not Configured"
        StreamDt.Rows.Add(rowNew)
        rowNew = StreamDt.NewRow
        rowNew(0) = "3"
        rowNew(1) = "AGA3"
        StreamDt.Rows.Add(rowNew)
        rowNew = StreamDt.NewRow
        rowNew(0) = "7"
        rowNew(1) = "AGA7"
        StreamDt.Rows.Add(rowNew)

        rowNew = StreamDt.NewRow
        rowNew(0) = "9"
        rowNew(1) = "AGA9"
        StreamDt.Rows.Add(rowNew)

        rowNew = StreamDt.NewRow
        rowNew(0) = "11"
        rowNew(1) = "AGA11"
        StreamDt.Rows.Add(rowNew)

    End Sub

    Private Sub LoadStream()

        para_val = frmBSAPMain.para_val
        msd_val = frmBSAPMain.msd_val
        unit_str = frmBSAPMain.unit_str
        C1.SelectedValue = para_val(1)
        C2.SelectedValue = para_val(2)
        C3.SelectedValue = para_val(3)
        C4.SelectedValue = para_val(4)

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try
            Dim change As Integer = 0
            Dim j As Integer
            Dim final As Integer
            Dim final_msd(200) As String
            Dim Temp_comp_value(200) As String

            Dim MsdIDX As Integer
            Dim index As Integer
            Dim msg As String = ""
            Dim TempText8 As String = ""
            Dim k As Integer
            Dim change_msd(200) As String
            Dim change_val(200) As String
            Dim a As Integer
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0

            Prg1.Value += 20

            ' Only slots 1 to 4 are filled, and they line up with the para_val indices for C1 to
            ' C4.
            Temp_comp_value(1) = C1.SelectedValue
            Temp_comp_value(2) = C2.SelectedValue
            Temp_comp_value(3) = C3.SelectedValue
            Temp_comp_value(4) = C4.SelectedValue


            total_para = (frmBSAPMain.end_count - frmBSAPMain.start_count)
            ' Each differing entry is appended at MsdIDX, which starts at 0. This packs change_val
            ' and final_msd from index 0 in ascending parameter order, and change ends equal to
            ' MsdIDX. For example, if only C2 and C4 differ, slot 0 holds C2's value with
            ' msd_val(2) and slot 1 holds C4's value with msd_val(4).
            For k = 1 To (para_val.Length - 1)
                If Temp_comp_value(k) <> Trim(para_val(k)) Then
                    change = change + 1
                    change_msd(MsdIDX) = k
                    change_val(MsdIDX) = Temp_comp_value(k)
                    final_msd(MsdIDX) = msd_val(k)

                    MsdIDX = MsdIDX + 1
                End If
            Next

            a = 5
            If change <> 0 Then
                If connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmBSAPMain.trvNode.Enabled = False
                        System.Windows.Forms.Application.DoEvents()

                        ' Sends the changes in batches of a = 5. j is the first packed index of
                        ' the batch, final is the index just past a full batch, and k is the
                        ' number actually sent.
                        For index = 0 To change - 1 Step a
                            j = index

                            final = j + a
                            k = a
                            ' Worked example with 7 changes. The first pass has j=0 and final=5,
                            ' and 5 > 7 is false, so k=5. The second pass has j=5 and final=10,
                            ' and 10 > 7 is true, so k=2.
                            If final > change Then k = change - j
                            ' Spins until wait_for_milli_seconds returns true, which spaces the
                            ' frames by wait_time.
                            While wait_for_milli_seconds(wait_time) = False
                            End While
                            ' The bar wraps to 0 before adding 20 would reach Maximum, so Value
                            ' stays in range for any number of batches.
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20
                            msg = obj.Write_Mul_value(slaveaddress, change_val, final_msd, 0, j, final, k)

                            LogGen(msg, "Change Value from Msd address" & j & " TO " & final)
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20
                            ' Input is read once before the frame goes out and the text is thrown
                            ' away, so earlier data is not taken as this reply.
                            TempText8 = RMISMain.objComm.Input
                            RMISMain.objComm.Output = msg

                            TempText8 = ""
                            TimeOut = False
                            Timer1.Start()
                            ' DoEvents keeps the UI and Timer1 running while polling. The loop
                            ' ends on the first non-empty input or when Timer1 raises TimeOut.
                            While Len(TempText8) <= 0 And Not TimeOut
                                System.Windows.Forms.Application.DoEvents()
                                TempText8 = RMISMain.objComm.Input

                            End While

                            ' A short pause and a second read pick up reply text that arrived
                            ' after the first chunk.
                            While wait_for_milli_seconds(250) = False
                            End While

                            TempText8 = TempText8 & RMISMain.objComm.Input

                            TimeOut = False
                            Timer1.Stop()

                            LogGen(TempText8, "Reply")

                        Next

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20
                        ' Re-reads the values through frmBSAPMain so that LoadStream shows what
                        ' the RTU now holds.
                        frmBSAPMain.SelectData()
                        If connected Then
                            If connected Then
                                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                                Prg1.Value += 20
                                LoadStream()
                                LoadAgain = True
                                Prg1.Value = Prg1.Maximum
                                Prg1.Visible = False
                                Me.UseWaitCursor = False
                                frmBSAPMain.trvNode.Enabled = True
                                System.Windows.Forms.Application.DoEvents()
                                MsgBox("Disconnect RTU and Reconnect it..")

                                frmBSAPMain.Close()
                            End If
                        End If
                    Else
                        ' Declining the prompt reloads the combos from para_val, which discards
                        ' the unsaved picks.
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20

                        LoadStream()
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs on every path, including after a logged exception, because the Catch swallows it.
        ' It hides the bar, restores the cursor, re-enables the tree and releases the exchanging
        ' guard.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        System.Windows.Forms.Application.DoEvents()
        exchanging = False
    End Sub

    ''' <summary>
    ''' Refreshes from the device without writing anything, and does nothing when not connected.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If connected Then
            Me.UseWaitCursor = True
            frmBSAPMain.SelectData()
            LoadStream()
            Me.UseWaitCursor = False
        End If
    End Sub

    ''' <summary>
    ''' Re-enables frmBSAPMain before closing.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub
End Class
