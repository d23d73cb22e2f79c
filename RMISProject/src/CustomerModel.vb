' Copies the node entry form's fields into a new tNode, with the make id supplied by the caller.
#Region "Import NameSpaces"
Imports RMISConstant
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports CommonLib
Imports vb = Microsoft.VisualBasic
Imports System.Management
#End Region

Public Class CustomerModel

    ''' <summary>
    ''' Any conversion error is swallowed by the empty Catch, so the function then returns tNode's
    ''' default value.
    ''' </summary>
    Public Function BuildNodeRequest(ByVal make_id As Integer) As tNode
        Dim node As New tNode
        Try
            ' The key stays zero rather than being read from the form.
            node.pk_node_id = 0
            node.node_name = frmNode.txtNode.Text
            node.protocol = frmNode.cmbProtocol.Text
            node.fk_make_id = make_id
            node.fk_product_id = CInt(frmNode.cmbProduct.SelectedValue)
            node.comm_no = CStr(frmNode.cmbComport.SelectedValue)
            node.commsettings = frmNode.txtCommsettings.Text
            ' CInt throws on blank or non-numeric text and rounds decimals.
            node.slaveaddress = CInt(frmNode.txtLA.Text)
            node.deviceaddress = CInt(frmNode.txtDA.Text)
            node.devicegroup = CInt(frmNode.txtDG.Text)
            node.sourceaddress = CInt(frmNode.txtSA.Text)
            node.sourcegroup = CInt(frmNode.txtSG.Text)
            ' Serial parameters come from form members, not from parsing txtCommsettings.
            node.baudrate = frmNode.baudrate
            node.parity = frmNode.parity
            node.databits = frmNode.databits
            node.stopbits = frmNode.stopbits
            node.phone_no = frmNode.txtPhoneNo.Text
            Return node
        Catch ex As Exception
        End Try
    End Function

End Class
