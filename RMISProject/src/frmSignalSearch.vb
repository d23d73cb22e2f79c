''' <summary>
''' Signal Search page of the BSAP session windows, hosted in their PnlLoad. It reads one signal by
''' its name (BSAP.get_by_single_name) and shows the value and units that BSAP.MagnifyRes takes from
''' the reply; "???" stays where the reply carries none.
''' </summary>
Public Class frmSignalSearch
    Dim obj As New BSAP
    Dim DtSignal As DataTable

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            If connected Then
                If txtSignal.Text <> "" Then
                    SignalSearch(txtSignal.Text)
                Else
                    MsgBox("Enter Signal Name")
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnSearch_Click", Now())
        End Try
        btnSearch.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends the by-name request, answers a need-poll reply as DilConnection does, and lets
    ''' MagnifyRes fill row 0 of DtSignal, laid out like DTSpecial.
    ''' </summary>
    Private Sub SignalSearch(ByVal SignalName As String)
        Dim i As Integer
        Dim Request, Response As String
        Try
            btnSearch.Enabled = False
            DtSignal = New DataTable
            DtSignal.Columns.Add("Address").DefaultValue = 0
            DtSignal.Columns.Add("SignalName").DefaultValue = "???"
            DtSignal.Columns.Add("Value").DefaultValue = "???"
            DtSignal.Columns.Add("MSD").DefaultValue = 0
            DtSignal.Columns.Add("Unit").DefaultValue = "???"
            DtSignal.Columns.Add("DataType").DefaultValue = "???"
            DtSignal.Columns.Add("OnText").DefaultValue = "???"
            DtSignal.Columns.Add("OffText").DefaultValue = "???"
            DtSignal.Rows.Add(DtSignal.NewRow)

            Request = obj.get_by_single_name(slaveaddress, SignalName)
            LogGen(Request, "SignalSearch-" & SignalName)
            ' Reading Input first discards bytes left from an earlier exchange.
            Response = RMISMain.objComm.Input
            RMISMain.objComm.Output = Request
            Response = wait_function()
            G_Response = Response
            LogGen(Response, "Reply")
            If Check_NeedPoll(Response) Then
                For i = 0 To 1
                    UP_ACK_Routing()
                Next
            End If
            Response = Replace(G_Response, Chr(DLE) & Chr(DLE), Chr(DLE))
            ' Replies of 12 characters or fewer carry no record.
            If Len(Response) > 12 Then
                obj.MagnifyRes(Response, 0, DtSignal)
            End If
            txtValue.Text = DtSignal.Rows(0).Item("Value").ToString
            txtUnit.Text = DtSignal.Rows(0).Item("Unit").ToString
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' A status byte of &amp;H86 at position 5 asks for a poll; the polled reply is left in
    ''' G_Response.
    ''' </summary>
    Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            Dim poll_req As String
            Response = Replace(Response, Chr(DLE) & Chr(DLE), Chr(DLE))
            If Len(Response) >= 5 AndAlso Asc(Mid(Response, 5, 1)) = &H86 Then
                poll_req = obj.POLL_RTU_New(slaveaddress)
                LogGen(poll_req, "Check need Pol Req")
                RMISMain.objComm.Output = poll_req
                Response = wait_function()
                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    Sub UP_ACK_Routing()
        Try
            Dim Request As String
            Dim Response As String
            Request = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(Request, "Up Ack Request")
            RMISMain.objComm.Output = Request
            Response = wait_function()
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Waits up to six pauses of wait_time for the first bytes, then reads once more for the rest.
    ''' </summary>
    Private Function wait_function() As String
        Dim s As String = ""
        Dim i As Integer
        While (Len(s) <= 0) And i <= 5
            Application.DoEvents()
            System.Threading.Thread.Sleep(CInt(wait_time))
            s = RMISMain.objComm.Input
            Application.DoEvents()
            i += 1
        End While
        wait_function = s & RMISMain.objComm.Input
    End Function
End Class
