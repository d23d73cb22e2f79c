Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Public Class CRTOPS

    ''' <summary>
    ''' Applies one set of credentials to the main report and then to each subreport. It returns
    ''' False at the first failing table, and also after an exception, because the function then
    ''' exits without a value.
    ''' </summary>
    Public Shared Function Logon(ByVal cr As ReportDocument, ByVal DB_SERVER_NAME As String, ByVal DB_NAME As String, ByVal DB_USER As String, ByVal DB_PASSWORD As String) As Boolean
        Dim crConnectionInfo As New ConnectionInfo
        Dim ro As ReportObject
        Dim so As SubreportObject
        Try
            ' apply the database logon information to the report
            With crConnectionInfo
                .ServerName = DB_SERVER_NAME
                .DatabaseName = DB_NAME
                .UserID = DB_USER
                .Password = DB_PASSWORD
            End With
            ' If the main report fails, the subreports are not attempted.
            If Not ApplyLogon(cr, crConnectionInfo) Then Return False

            ' for each report object in the report
            For Each ro In cr.ReportDefinition.ReportObjects

                ' if the report object is a subreport
                If ro.Kind = ReportObjectKind.SubreportObject Then
                    ' convert the report object to a subreport object
                    so = CType(ro, SubreportObject)
                    ' apply the database logon information to the subreport
                    If Not ApplyLogon(cr.OpenSubreport(so.SubreportName), crConnectionInfo) Then Return False
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Shared Function ApplyLogon(ByVal cr As ReportDocument, ByVal ci As ConnectionInfo) As Boolean
        Dim tbl As Table
        Dim logoninfo As TableLogOnInfo
        Try
            ' for each table in the report
            For Each tbl In cr.Database.Tables
                ' set the logon information
                logoninfo = tbl.LogOnInfo
                ' Only ConnectionInfo is replaced. The table's other logon settings stay as read.
                logoninfo.ConnectionInfo = ci
                tbl.ApplyLogOnInfo(logoninfo)

                ' and test the connection
                If tbl.TestConnectivity() Then
                    ' if the connection test is successfull, remove the owner
                    ' name, if necessary, so the report can run for any owner
                    If tbl.Location.IndexOf(".") > 0 Then
                        ' Keeps the text after the last dot, so db.dbo.Patients becomes Patients.
                        ' This runs only after the connectivity test passes. A location that
                        ' starts with a dot is left unchanged.
                        tbl.Location = tbl.Location.Substring(tbl.Location.LastIndexOf(".") + 1)
                    Else
                        tbl.Location = tbl.Location
                    End If
                Else
                    Return False
                End If
            Next

            ' return success
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Each flag defaults to True, and only False changes the viewer. Passing True never shows
    ''' again a button that was hidden earlier.
    ''' </summary>
    Public Shared Sub HideCrystalToolBarButtons(ByRef pCrvFaceSheet As CrystalDecisions.Windows.Forms.CrystalReportViewer, Optional ByVal RefreshButton As Boolean = True, Optional ByVal CloseCurrentView As Boolean = True, _
                                           Optional ByVal Toogle As Boolean = True, Optional ByVal GotoPage As Boolean = True, _
                                           Optional ByVal ExportReport As Boolean = True, Optional ByVal Zoom As Boolean = True, _
                                           Optional ByVal SearchText As Boolean = True, Optional ByVal PrintButton As Boolean = True)

        ' A toolbar button is hidden when its parameter is False

        If RefreshButton = False Then pCrvFaceSheet.ShowRefreshButton = False
        If CloseCurrentView = False Then pCrvFaceSheet.ShowCloseButton = False
        ' Toogle controls the group tree button.
        If Toogle = False Then pCrvFaceSheet.ShowGroupTreeButton = False
        If GotoPage = False Then pCrvFaceSheet.ShowGotoPageButton = False
        If ExportReport = False Then pCrvFaceSheet.ShowExportButton = False
        If Zoom = False Then pCrvFaceSheet.ShowZoomButton = False
        If SearchText = False Then pCrvFaceSheet.ShowTextSearchButton = False
        If PrintButton = False Then pCrvFaceSheet.ShowPrintButton = False

    End Sub

    ''' <summary>
    ''' Serves two databases on one server with one set of credentials. Subreports choose between
    ''' DB_MNAME and DB_TNAME per table, as the main report does.
    ''' </summary>
    Public Shared Function Logon(ByVal cr As ReportClass, ByVal DB_SERVER_NAME As String, ByVal DB_MNAME As String, ByVal DB_TNAME As String, ByVal DB_USER As String, ByVal DB_PASSWORD As String) As Boolean
        Dim crConnectionInfom As New ConnectionInfo
        Dim crConnectionInfot As New ConnectionInfo
        Dim ro As ReportObject
        Dim so As SubreportObject
        Try
            ' apply the database logon information to the report
            With crConnectionInfom
                .ServerName = DB_SERVER_NAME
                .DatabaseName = DB_MNAME
                .UserID = DB_USER
                .Password = DB_PASSWORD
            End With
            With crConnectionInfot
                .ServerName = DB_SERVER_NAME
                .DatabaseName = DB_TNAME
                .UserID = DB_USER
                .Password = DB_PASSWORD
            End With
            If Not ApplyLogon(cr, crConnectionInfom, crConnectionInfot) Then Return False

            ' for each report object in the report
            For Each ro In cr.ReportDefinition.ReportObjects

                ' if the report object is a subreport
                If ro.Kind = ReportObjectKind.SubreportObject Then
                    ' convert the report object to a subreport object
                    so = CType(ro, SubreportObject)
                    ' apply the database logon information to the subreport
                    If Not ApplyLogon(cr.OpenSubreport(so.SubreportName), crConnectionInfom, crConnectionInfot) Then Return False
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Shared Function ApplyLogon(ByVal cr As ReportDocument, ByVal cim As ConnectionInfo, ByVal cit As ConnectionInfo) As Boolean
        Dim tbl As Table
        ' One TableLogOnInfo is reused for every table, carrying only the ConnectionInfo chosen
        ' for that table.
        Dim tblInfo As New TableLogOnInfo()
        Try
            ' for each table in the report
            For Each tbl In cr.Database.Tables
                ' set the logon information
                If InStr(tbl.Location, ".") > 0 AndAlso UCase(Mid(tbl.Location, 1, InStr(tbl.Location, ".") - 1)) = UCase(cim.DatabaseName) Then
                    tblInfo.ConnectionInfo = cim
                Else
                    tblInfo.ConnectionInfo = cit
                End If
                tbl.ApplyLogOnInfo(tblInfo)

                ' and test the connection
                If tbl.TestConnectivity() Then
                    ' if the connection test is successfull, remove the owner
                    ' name, if necessary, so the report can run for any owner
                    If tbl.Location.IndexOf(".") > 0 Then
                        ' The prefix is removed only after the table has been tested against the
                        ' connection chosen from it.
                        tbl.Location = tbl.Location.Substring(tbl.Location.LastIndexOf(".") + 1)
                    Else
                        tbl.Location = tbl.Location
                    End If
                Else
                    Return False
                End If
            Next
            ' return success
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
