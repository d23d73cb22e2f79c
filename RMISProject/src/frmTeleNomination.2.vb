' Fills this form's text boxes, unit labels and toggle buttons from arrays held by frmBSAPMain,
' matching each control to an array slot by the number after the first character of its name. Load
' marks the form as a child and appends its caption to the RMISMain title. It then calls
' set_right, LoadNomination and LoadBoolean in that order. Both loaders rethrow any error, so
' Load's handler logs it. Closing the form restores the title and clears ischild.
#Region " imports system namespaces "
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Globalization.CultureInfo
Imports System.Threading
Imports System.Resources
Imports Microsoft.Office.Interop
#End Region


Partial Public Class frmTeleNomination
    Inherits System.Windows.Forms.Form

     
    ''' <summary>
    ''' Undoes what Load set, so the title loses this form's caption and ischild becomes False
    ''' however the form is closed, including through btnClose.
    ''' </summary>
    Private Sub frmBsapPID_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmBsapPID_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            Me.Panel1.Enabled = True
            Me.Panel8.Visible = False
            Me.UseWaitCursor = False
            ' Runs before the loaders, so any control state it changes is in place before values
            ' are written.
            set_right()
            LoadNomination()
            LoadBoolean()
            ' Runs only when both loaders succeed; if one throws, the catch below logs it and the
            ' interval keeps its earlier value.
            Timer1.Interval = wait_time
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmBsapPID_Load", Now)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' The main form is enabled again before closing; Close then raises FormClosing, which
            ' resets the title and ischild.
            frmBSAPMain.Enabled = True
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
    End Sub
    Public Sub LoadNomination()
        Try
            ' The arrays are read from frmBSAPMain on every call, so calling this again shows its
            ' current values.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            Dim txt As Control
            Dim index As Integer
            For Each txt In TableLayoutPanel1.Controls
                If TypeOf txt Is CommonControls.Textbox Then
                    ' Mid takes the name from its second character, so "T12" gives "12" and index
                    ' 12. A remainder that is not a number fails the implicit Integer conversion,
                    ' and the Throw below passes that error on.
                    index = Mid(txt.Name, 2)
                    txt.Text = para_val(index)
                End If
                ' The length limit keeps only short names such as "L7" or "L45", which gives
                ' indexes up to 99; labels with longer names keep their designer text.
                If TypeOf txt Is CommonControls.Label AndAlso Len(txt.Name) <= 3 Then
                    index = Mid(txt.Name, 2)
                    txt.Text = unit_str(index)
                End If
            Next
            ' Same name-to-index rule for the second table.
            For Each txt In TableLayoutPanel2.Controls
                If TypeOf txt Is CommonControls.Textbox Then
                    index = Mid(txt.Name, 2)
                    txt.Text = para_val(index)
                End If
                If TypeOf txt Is CommonControls.Label AndAlso Len(txt.Name) <= 3 Then
                    index = Mid(txt.Name, 2)
                    txt.Text = unit_str(index)
                End If
            Next
        Catch ex As Exception
            ' Rethrown unchanged so that Load's handler logs it under its own method name.
            Throw

        End Try
    End Sub
    Public Sub LoadBoolean()
        Try
            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55
            bool_val = frmBSAPMain.bool_val
            logical_on = frmBSAPMain.logicalOn
            logical_off = frmBSAPMain.logicalOff

            ' This new Control is replaced by the first element of the loop, so only the declared
            ' type matters.
            Dim c As Control = New Control
            Dim index As Integer

            For Each c In Me.GroupBox1.Controls
                If TypeOf c Is CommonControls.Button Then
                    index = Mid(c.Name, 2)
                    ' A value of 1 shows the on text; any other value, for example 0, shows the
                    ' off text. Trim strips padding from the stored labels.
                    If bool_val(index) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            ' Controls lists only direct children, so a button nested inside another container in
            ' a group box is not reached.
            For Each c In Me.GroupBox2.Controls
                If TypeOf c Is CommonControls.Button Then
                    index = Mid(c.Name, 2)
                    If bool_val(index) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each c In Me.GroupBox4.Controls
                If TypeOf c Is CommonControls.Button Then
                    index = Mid(c.Name, 2)
                    If bool_val(index) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each c In Me.GroupBox5.Controls
                If TypeOf c Is CommonControls.Button Then
                    index = Mid(c.Name, 2)
                    If bool_val(index) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each c In Me.GroupBox6.Controls
                If TypeOf c Is CommonControls.Button Then
                    index = Mid(c.Name, 2)
                    If bool_val(index) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each c In Me.GroupBox7.Controls
                If TypeOf c Is CommonControls.Button Then
                    index = Mid(c.Name, 2)
                    If bool_val(index) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each c In Me.GroupBox8.Controls
                If TypeOf c Is CommonControls.Button Then
                    index = Mid(c.Name, 2)
                    If bool_val(index) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next

        Catch ex As Exception
            ' Rethrown so that Load logs it; buttons that were already set keep their new text.
            Throw
        End Try
    End Sub

   
End Class
