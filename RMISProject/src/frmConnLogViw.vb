' Lists the shared connection log in a grid, after placing the form near the screen's top-left and
' removing an entry from its system menu.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class frmConnLogViw
    Inherits System.Windows.Forms.Form
    Public Const MF_DISABLED As Integer = &H2
    Public Const MF_BYPOSITION As Integer = &H400


    Function DisableMove(ByRef oForm As System.Windows.Forms.Form)
        ' MF_BYPOSITION makes RemoveMenu read 1 as a zero-based position, which is the menu's
        ' second entry.
        RemoveMenu(GetSystemMenu(oForm.Handle, False).ToInt32, 1, MF_BYPOSITION Or MF_DISABLED)
        DrawMenuBar(oForm.Handle.ToInt32)
    End Function

    Private Sub frmConnLogViw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 10
        Me.Left = 10
        DisableMove(Me)
        fillListVw()
    End Sub
    Private Sub fillListVw()
        Datagr.CaptionVisible = False
        Datagr.PreferredColumnWidth = 500
        ' Hides the grid's blank add-row line.
        common.DTconnlog.DefaultView.AllowNew = False
        Datagr.DataSource = common.DTconnlog
    End Sub
End Class
