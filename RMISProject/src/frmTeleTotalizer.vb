''' <summary>
''' Totalizer page of a Tele (non-MICROFLOW) session: the page of frmTotalizer, read again from the
''' device through SelectData_Tele (frmBSAPMain.5.vb opens it from the Totalizer node).
''' </summary>
Public Class frmTeleTotalizer
    Inherits frmTotalizer

    Protected Overrides Sub ReadPage()
        frmBSAPMain.SelectData_Tele()
    End Sub
End Class
