''' <summary>
''' Communication settings of a node's serial link, shown from the node form that opened it. OK writes baud rate, parity, data bits and
''' stop bits back to the node form that opened it, and the MSComm settings text
''' "baud,parity letter,databits,stopbits" (for example "9600,N,8,1") to its settings box.
''' </summary>
Public Class frmCommSetting

    Private Sub frmCommSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The settings come from the node form that opened the dialog, as OK writes them back.
            Dim node As Object = If(Application.OpenForms("FrmNode") IsNot Nothing, FrmNode, frmNodeConfiguration)
            cmbBaudRate.Text = IIf(node.baudrate = "", "9600", node.baudrate)
            cmbParity.Text = IIf(node.parity = "", "None", node.parity)
            cmbDataBits.Text = IIf(node.databits = "", "8", node.databits)
            cmbStopBits.Text = IIf(node.stopbits = "", "1", node.stopbits)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmCommSetting_Load", Now)
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Dim settings As String = cmbBaudRate.Text & "," & Microsoft.VisualBasic.Left(cmbParity.Text, 1) & "," & cmbDataBits.Text & "," & cmbStopBits.Text
            If Application.OpenForms("FrmNode") IsNot Nothing Then
                FrmNode.baudrate = cmbBaudRate.Text
                FrmNode.parity = cmbParity.Text
                FrmNode.databits = cmbDataBits.Text
                FrmNode.stopbits = cmbStopBits.Text
                FrmNode.txtCommsettings.Text = settings
            Else
                frmNodeConfiguration.baudrate = cmbBaudRate.Text
                frmNodeConfiguration.parity = cmbParity.Text
                frmNodeConfiguration.databits = cmbDataBits.Text
                frmNodeConfiguration.stopbits = cmbStopBits.Text
                frmNodeConfiguration.txtCommSett.Text = settings
            End If
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ' FrmNode disables itself while this dialog is open and leaves it to the dialog to enable it again.
    Private Sub frmCommSetting_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Application.OpenForms("FrmNode") IsNot Nothing Then FrmNode.Enabled = True
    End Sub
End Class
