' Shows a parameter form for the selected node: loading titles the main window with the node's
' text, hides some controls for four product codes, applies user rights, opens the first tab and
' loads parameters. Closing restores the title and clears ischild.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports commonlib

Partial Public Class frmPID
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by all instances; holds 102 strings, indices 0 to 101.
    ''' </summary>
    Public Shared para_val(101) As String


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The FormClosing handler does not re-enable frmmain, so only this button path does.
        frmmain.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmPID_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System"
        ischild = False
    End Sub

    Private Sub frmPID_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'SET GUI FOR FORM CALLED
        Try
            RMISMain.Text = "Remote Management Information System " & Node.Text
            ' Only these four products hide the controls below.
            If (Product = "FB103") Or (Product = "FB104") Or (Product = "FB503") Or (Product = "FB504") Then
                R30_2.visible = False


                lbl2.visible = False
                lbl3.visible = False
                lbl4.visible = False

                T32.visible = False

                T33.visible = False
                T34.visible = False

                T28.Visible = False
                T29.Visible = False
                T31.Visible = False

                Label15.Visible = False
                T14.Visible = False
                T24.Visible = False

                Label5.Visible = False
            End If

            'set right for user
            set_right()

            TabControlEX1.SelectTab(0)

            ischild = True
            set_right()

            LoadPara()

        Catch ex As Exception
            ' Any failing step skips the rest and is logged with the form and method names.
            SystemErrorLog(ex, Me.Name, "frmPID_Load", Now)
        End Try
    End Sub


End Class
