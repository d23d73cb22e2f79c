' Shows and saves the settings for log generation, precision and the spec list flag. On load,
' getData fills the controls from the first row of the log-gen table. OK deletes from that table
' and then inserts one row with key 0. The values are copied into common only when the insert
' returns 1.
Imports RMISConstant
Public Class frmCommonSettings
    Dim sLst As Boolean
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim Delrslt As Integer
        Dim InstRes As Integer
        Dim log As New tlog_gen
        Try
            log.Pk = 0
            log.log_gen = chkLog.Checked
            ' A non-numeric precision makes CInt throw here, before the delete runs, so the error
            ' is logged and the form stays open.
            log.precision = CInt(cmbPrecision.Text)
            log.specLst = chkSpecLst.Checked
            Delrslt = DAL.MakeDeleteQuery(Constants.TBLLOGGEN, "")
            InstRes = DAL.MakeInsertQuery(Constants.TBLLOGGEN, log.ToArray, log.FieldName)
            ' If the insert does not return 1, common keeps its old values, but the form still
            ' closes.
            If InstRes = 1 Then
                common.Log_Create = chkLog.Checked
                common.Precision = CInt(cmbPrecision.Text)
                common.IsSpecLSt = chkSpecLst.Checked
            End If
            Me.Close()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        End Try

    End Sub
    Private Sub frmCommonSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        getData()
    End Sub
    Private Sub getData()
        Try
            Dim Ds_log As DataSet = DAL.MakeSelectQuery(Constants.TBLLOGGEN, "", "")
            ' Only row 0 is read; with no rows the controls keep their design-time values.
            If Ds_log.Tables(0).Rows.Count > 0 Then
                chkLog.Checked = CBool(Ds_log.Tables(0).Rows(0)("log_gen"))
                cmbPrecision.Text = CStr(Ds_log.Tables(0).Rows(0)("prec"))
                chkSpecLst.Checked = CBool(Ds_log.Tables(0).Rows(0)("specLst"))
            End If


        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "getData", Now)
            ' Disabling OK stops a save from overwriting stored values that failed to load.
            btnOk.Enabled = False
        End Try
    End Sub
End Class
