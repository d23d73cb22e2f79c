' Shows stored values and unit strings in this form's textboxes and labels, and puts the form's
' title in the main window caption while it is open. On load the caption gets this form's Text
' appended, then LoadConstant copies array entries into the controls of both table panels. Each
' control finds its array slot from its own name.
Partial Public Class frmUConstants
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    Dim total_para As Integer
    Dim obj As New BSAP
    Private Sub frmConstants_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Puts back the main caption without this form's title appended.
        RMISMain.Text = "Remote Management Information System "
    End Sub
   
    Private Sub frmConstants_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " & Me.Text
            LoadConstant()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmConstants_Load", Now)
        End Try
    End Sub
   
    Public Sub LoadConstant()
        Try
            Dim lbl As Control, n As Integer
            For Each lbl In Me.TableLayoutPanel1.Controls
                If TypeOf (lbl) Is CommonControls.Textbox Then
                    ' Mid from position 2 drops the first character, so a textbox named "T15"
                    ' reads para_val(15); a non-numeric rest or a number above 200 throws.
                    n = Mid(lbl.Name, 2)
                    lbl.Text = para_val(n)
                End If
            Next
            For Each lbl In Me.TableLayoutPanel2.Controls
                If TypeOf (lbl) Is CommonControls.Textbox Then
                    n = Mid(lbl.Name, 2)
                    lbl.Text = para_val(n)
                End If
            Next
           
            For Each lbl In Me.TableLayoutPanel1.Controls
                If TypeOf (lbl) Is CommonControls.Label Then
                    ' Only names of three characters or fewer, such as "L7" or "L42", are treated
                    ' as unit labels.
                    If Len(lbl.Name) <= 3 Then
                        n = Mid(lbl.Name, 2)
                        lbl.Text = unit_str(n)
                    End If
                End If
            Next
            For Each lbl In Me.TableLayoutPanel2.Controls
                If TypeOf (lbl) Is CommonControls.Label Then
                    If Len(lbl.Name) <= 3 Then
                        n = Mid(lbl.Name, 2)
                        lbl.Text = unit_str(n)
                    End If
                End If
            Next
           
        Catch ex As Exception
            ' The error is rethrown, so the Load handler logs it.
            Throw
        End Try
    End Sub
End Class
