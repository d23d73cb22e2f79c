' Code-behind for a meter setup form. On load it puts the selected node's text in the main window
' caption, opens the first tab, raises common.ischild, and then calls set_right and LoadPara.
' Radio-button handlers show, hide, enable or disable group boxes and text boxes to suit the
' chosen mode. A text-change handler keeps txtTotal equal to the sum of 21 input boxes. Closing
' the form puts back the plain caption and clears common.ischild.
Imports RMISConstant
Imports CommonLib.CommFunctions
Imports System.Data.SqlClient
Imports RMISModel.AppFunctions
Imports RMISModel.Params
Imports System.Xml.XPath.Extensions
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System.Management

Partial Public Class frmMeterSetUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both arrays are Shared, so every instance of the form shares one copy. para_val holds
    ''' indices 0 to 101 and sys_val holds 0 to 100.
    ''' </summary>
    Public Shared para_val(101) As String
    Public Shared sys_val(100) As String

    ''' <summary>
    ''' Undoes what Load set up. It runs on every close, including the one started by btnClose.
    ''' </summary>
    Private Sub frmMeterSetUp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System"
        common.ischild = False
    End Sub

    Private Sub frmMeterSetUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Caption, tab and ischild are set before set_right and LoadPara. If either call
            ' throws, the exception is logged and the form stays open in whatever state was
            ' reached.
            RMISMain.Text = "Remote Management Information System " & common.Node.Text
            TabControlEX1.SelectTab(0)
            common.ischild = True
            Call set_right()
            Call LoadPara()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmMeterSetUp_Load", Now)
        End Try

    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so one click fires it twice. Each call reads only
    ''' R2_1_0, so both calls give the same layout. Group boxes 32 and 33 are always shown in the
    ''' opposite state to 7, 8, 9, 12 and 13.
    ''' </summary>
    Private Sub R2_1_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R2_1_0.CheckedChanged, R2_1_1.CheckedChanged
        Try
            If R2_1_0.Checked = True Then
                GroupBox7.Visible = True : GroupBox8.Visible = True : GroupBox9.Visible = True : GroupBox12.Visible = True : GroupBox13.Visible = True : GroupBox32.Visible = False : GroupBox33.Visible = False
                lblDP.Text = "Differential Pressure" : lblUnit.Text = "In H2O"
            Else
                GroupBox7.Visible = False : GroupBox8.Visible = False : GroupBox9.Visible = False : GroupBox12.Visible = False : GroupBox13.Visible = False : GroupBox32.Visible = True : GroupBox33.Visible = True
                lblDP.Text = "Uncorrected Volume"
                If common.Product = "FB107" Then
                    lblUnit.Text = "km3/Day"
                Else
                    lblUnit.Text = "Mcf/Day"
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R2_1_0_CheckedChanged", Now)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' frmmain is enabled again before this form closes.
            frmmain.Enabled = True
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try

    End Sub

    Private Sub R3_7_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R3_7_0.CheckedChanged, R3_7_1.CheckedChanged
        Try
            If R3_7_0.Checked Then
                T43_1.Enabled = True : T60.Enabled = False
                ' Only CommonControls.Textbox controls in TableLayoutPanel3 are switched. Other
                ' control types in the panel keep their state.
                For Each ctrl As Control In TableLayoutPanel3.Controls
                    If TypeOf ctrl Is CommonControls.Textbox Then ctrl.Enabled = False
                Next
            Else
                T43_1.Enabled = False : T60.Enabled = True
                For Each ctrl As Control In TableLayoutPanel3.Controls
                    If TypeOf ctrl Is CommonControls.Textbox Then ctrl.Enabled = True
                Next
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R3_7_0_CheckedChanged", Now)
        End Try

    End Sub

    Private Sub R46_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R46_0.CheckedChanged, R46_1.CheckedChanged
        Try
            ' This sets only Enabled on GroupBox9. Its Visible state is set separately by the
            ' R2_1_0 handler.
            If R46_0.Checked = True Then
                GroupBox9.Enabled = False
            Else
                GroupBox9.Enabled = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R46_1_CheckedChanged", Now)
        End Try

    End Sub

    Private Sub T23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T23.TextChanged, T24.TextChanged, T25.TextChanged, T26.TextChanged, T27.TextChanged, T28.TextChanged, T29.TextChanged, T30.TextChanged, T31.TextChanged, T32.TextChanged, T33.TextChanged, T34.TextChanged, T35.TextChanged, T36.TextChanged, T37.TextChanged, T38.TextChanged, T39.TextChanged, T40.TextChanged, T41.TextChanged, T42.TextChanged, T85.TextChanged
        Try
            ' Val reads the leading number and gives 0 for blank or non-numeric text, so such a
            ' box adds nothing. For example, T23 "12.5", T24 "abc" and T85 "3", with the rest
            ' blank, give "15.5".
            txtTotal.Text = Val(T23.Text) + Val(T24.Text) + Val(T25.Text) + Val(T26.Text) + Val(T27.Text) + Val(T28.Text) + Val(T29.Text) + Val(T30.Text) + Val(T31.Text) + Val(T32.Text) + Val(T33.Text) + Val(T34.Text) + Val(T35.Text) + Val(T36.Text) + Val(T37.Text) + Val(T38.Text) + Val(T39.Text) + Val(T40.Text) + Val(T41.Text) + Val(T42.Text) + Val(T85.Text)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "T23_TextChanged", Now)
        End Try

    End Sub
End Class
