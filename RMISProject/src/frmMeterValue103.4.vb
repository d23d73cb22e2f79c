' Fills a meter-settings form from a shared array of parameter strings and keeps the form's layout
' and totals in step afterward. LoadPara copies values into textboxes whose names hold an array
' index, then reads the strings at indices 2, 3, 4 and 54 one digit at a time to pick radio
' buttons and an alarm message. It also maps the whole values at 46, 57, 58, 9 and 12 to option
' buttons. Setting R2_1_0 or R2_1_1 during loading fires the handler that swaps the visible groups
' and unit label. para_val is Shared, so it must be filled before LoadPara runs, and every
' instance of the form reads the same values.
Imports CommonLib.Common
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports MSCommLib
Imports System.IO.File


Partial Public Class frmMeterValue103
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds 101 strings, indices 0 to 100, shared by all instances of the form; a textbox named
    ''' "T101" or higher would fall outside it.
    ''' </summary>
    Public Shared para_val(100) As String

    Public Sub LoadPara()

        Try

            ' Only direct children of each container are scanned. The text after a control's first
            ' character must be a plain integer, so "T15" gets para_val(15). A name that does not
            ' parse makes CInt throw, and the Catch below passes the error on with the later
            ' fields left unset.
            For Each ctr As Control In TableLayoutPanel3.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next


            For Each ctr As Control In GroupBox32.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next


            For Each ctr As Control In GroupBox7.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next

            For Each ctr As Control In GroupBox9.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next

            For Each ctr As Control In GroupBox11.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next

            For Each ctr As Control In TableLayoutPanel1.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next

            For Each ctr As Control In TableLayoutPanel2.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next

            For Each ctr As Control In GroupBox13.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next

            For Each ctr As Control In TabPage4.Controls

                If TypeOf (ctr) Is CommonControls.Textbox Then

                    Dim vpl As Integer = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(vpl)

                End If

            Next

            ' These boxes are set one by one, outside the loops. T6_1 and T43_1 carry a suffix
            ' that the loops' number parse would reject, so they are mapped to 6 and 43 here.
            T0.Text = para_val(0)
            T6_1.Text = para_val(6)
            T43_1.Text = para_val(43)
            T17.Text = para_val(17)
            T16.Text = para_val(16)


            Dim RU_OP, RU_PT, RU_LP, RUV, RUV1, RUV11 As String

            ' Each character of this string is read as a 0/1 switch through the 1-based Mid. A
            ' string shorter than the position read gives "", and CDbl("") throws. For example,
            ' "01101010" has a 1 at position 7, so R2_1_1 is checked.
            RU_OP = para_val(2)
            If CDbl(Mid(RU_OP, 7, 1)) = 0 Then
                R2_1_0.Checked = True
            Else
                R2_1_1.Checked = True
            End If

            If CDbl(Mid(RU_OP, 4, 1)) = 0 Then
                R2_4_0.Checked = True
            Else
                R2_4_1.Checked = True
            End If

            ' Positions 2 and 3 act as a two-bit choice: 00 gives R2_6, 01 gives R2_6_2, 10 gives
            ' R2_6_1 and 11 gives R2_6_3. Any other digit checks none of them.
            If CDbl(Mid(RU_OP, 2, 1)) = 0 And CDbl(Mid(RU_OP, 3, 1)) = 0 Then
                R2_6.Checked = True
            ElseIf CDbl(Mid(RU_OP, 2, 1)) = 0 And CDbl(Mid(RU_OP, 3, 1)) = 1 Then
                R2_6_2.Checked = True
            ElseIf CDbl(Mid(RU_OP, 2, 1)) = 1 And CDbl(Mid(RU_OP, 3, 1)) = 0 Then
                R2_6_1.Checked = True
            ElseIf CDbl(Mid(RU_OP, 2, 1)) = 1 And CDbl(Mid(RU_OP, 3, 1)) = 1 Then
                R2_6_3.Checked = True
            End If

            If CDbl(Mid(RU_OP, 6, 1)) = 0 Then
                R2_2_0.Checked = True
            Else
                R2_2_1.Checked = True
            End If

            RU_PT = para_val(3)
            If CDbl(Mid(RU_PT, 6, 1)) = 0 Then
                R3_2_0.Checked = True
            Else
                R3_2_1.Checked = True
            End If
            T15.Text = para_val(15)

            If CDbl(Mid(RU_PT, 1, 1)) = 0 Then
                R3_7_0.Checked = True
            Else
                R3_7_1.Checked = True
            End If

            If CDbl(Mid(RU_PT, 3, 1)) = 0 Then
                R3_5_0.Checked = True
            Else
                R3_5_1.Checked = True
            End If

            ' Position 4 takes priority. When it is 1, R3_4_1 is checked and position 5 is never
            ' read. For example, "00010000" checks R3_4_1, while "00001000" checks R3_3_1.
            If CDbl(Mid(RU_PT, 4, 1)) = 1 Then
                R3_4_1.Checked = True
            ElseIf CDbl(Mid(RU_PT, 5, 1)) = 0 Then
                R3_3_0.Checked = True
            Else
                R3_3_1.Checked = True
            End If

            ' Position 8 decides first. When it is 0, R3_0_0 is checked whatever position 7 holds.
            ' When position 8 is 1, position 7 picks R3_1_0 for 0 and R3_1_1 for anything else.
            If CDbl(Mid(RU_PT, 8, 1)) = 0 Then
                R3_0_0.Checked = True
            ElseIf CDbl(Mid(RU_PT, 7, 1)) = 0 Then
                R3_1_0.Checked = True
            Else
                R3_1_1.Checked = True
            End If

            RU_LP = para_val(4)
            ' This mapping is reversed from the others: a 0 at position 2 checks R4_6_1 and a
            ' nonzero digit checks R4_6_0.
            If CDbl(Mid(RU_LP, 2, 1)) = 0 Then
                R4_6_1.Checked = True
            Else
                R4_6_0.Checked = True
            End If

            If CDbl(Mid(RU_LP, 3, 1)) = 0 Then
                R4_5_0.Checked = True
            Else
                R4_5_1.Checked = True
            End If
            T22.Text = para_val(22)

            If CDbl(Mid(RU_LP, 4, 1)) = 0 Then
                R4_4_0.Checked = True
            Else
                R4_4_1.Checked = True
            End If

            If CDbl(Mid(RU_LP, 7, 1)) = 0 Then
                R4_1_0.Checked = True
            Else
                R4_1_1.Checked = True
            End If

            If CDbl(Mid(RU_LP, 1, 1)) = 0 Then
                R4_7_0.Checked = True
            Else
                R4_7_1.Checked = True
            End If

            If CDbl(Mid(RU_LP, 5, 1)) = 0 Then
                R4_3_0.Checked = True
            Else
                R4_3_1.Checked = True
            End If

            If CDbl(Mid(RU_LP, 6, 1)) = 0 Then
                R4_2_0.Checked = True
            Else
                R4_2_1.Checked = True
            End If

            RUV = para_val(46)

            ' The whole string is parsed here, not one character. A value other than 0 or 1 checks
            ' neither button, so the previous selection stays.
            If CDbl(RUV) = 0 Then
                R46_0.Checked = True
            ElseIf CDbl(RUV) = 1 Then
                R46_1.Checked = True
            End If

            RUV1 = para_val(57)

            ' Only 1 and 3 are mapped. Any other value leaves R57_1 and R57_3 as they were.
            If CDbl(RUV1) = 1 Then
                R57_1.Checked = True
            ElseIf CDbl(RUV1) = 3 Then
                R57_3.Checked = True
            End If

            RUV11 = para_val(58)

            If CDbl(RUV11) = 1 Then
                R58_1.Checked = True
            ElseIf CDbl(RUV11) = 0 Then
                R58_0.Checked = True
            End If

            RUV11 = para_val(9)

            If CDbl(RUV11) = 0 Then
                R9_0.Checked = True
            ElseIf CDbl(RUV11) = 1 Then
                R9_1.Checked = True
            ElseIf CDbl(RUV11) = 2 Then
                R9_2.Checked = True
            End If

            T8.Text = para_val(8)


            RUV11 = para_val(12)

            If CDbl(RUV11) = 0 Then
                R12_0.Checked = True
            ElseIf CDbl(RUV11) = 1 Then
                R12_1.Checked = True
            ElseIf CDbl(RUV11) = 2 Then
                R12_2.Checked = True
            End If

            T11.Text = para_val(11)

            Dim st As String

            st = para_val(54)

            ' The first position holding 1 decides the message. A 1 at position 2 sets "Low Alarm"
            ' only when position 8 is also 1; otherwise T54 keeps its old text. A 1 at position 5
            ' or 7, or no 1 at all, clears the box.
            If CDbl(Mid(st, 1, 1)) = 1 Then
                T54.Text = "Manual Mode  Alarm Present"
            ElseIf CDbl(Mid(st, 2, 1)) = 1 Then
                If CDbl(Mid(st, 8, 1)) = 1 Then
                    T54.Text = "Low Alarm  Alarm Present"
                End If
            ElseIf CDbl(Mid(st, 3, 1)) = 1 Then
                T54.Text = "Flow Rate Register Dependancy  Alarm Present"
            ElseIf CDbl(Mid(st, 4, 1)) = 1 Then
                T54.Text = "Total Count Register Dependancy  Alarm Present"
            ElseIf CDbl(Mid(st, 5, 1)) = 1 Then
                T54.Text = ""
            ElseIf CDbl(Mid(st, 6, 1)) = 1 Then
                T54.Text = "High Alarm  Alarm Present"
            ElseIf CDbl(Mid(st, 7, 1)) = 1 Then
                T54.Text = ""
            Else
                T54.Text = ""
            End If

            unit()


        Catch ex As Exception
            ' Rethrowing keeps the original stack trace and leaves the handling to the caller.
            ' Controls already filled keep their new values.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' This handler is bound to both buttons, so one switch can fire it twice. The layout depends
    ''' only on R2_1_0.Checked, so both calls give the same result. The choice is also copied to the
    ''' R2_1_0_/R2_1_1_ pair, showing only the matching one.
    ''' </summary>
    Private Sub R2_1_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R2_1_1.CheckedChanged, R2_1_0.CheckedChanged
        Try
            If R2_1_0.Checked Then
                R2_1_0_.Checked = True
                R2_1_1_.Visible = False
                R2_1_0_.Visible = True
                GroupBox33.Visible = False
                GroupBox7.Visible = True
                GroupBox32.Visible = False
                GroupBox9.Visible = True
                GroupBox10.Visible = True
                T18.Visible = True
                T19.Visible = True
                lblViscosity.Visible = True
                lblHeat.Visible = True
                lblCp.Visible = True
                GroupBox24.Visible = True
                GroupBox23.Visible = True
                lblDP.Text = "Differential Pressure"
                Dim tempunit As String = ""
                ' ROCCommon.RocUsUnit picks US units ("In H2O") or metric ("kPa") for the
                ' differential-pressure label.
                If ROCCommon.RocUsUnit = True Then
                    tempunit = "In H2O"
                Else
                    tempunit = "kPa"
                End If
                lblUnit.Text = tempunit
                Panel3.Visible = True
            Else
                R2_1_1_.Checked = True
                R2_1_0_.Visible = False
                R2_1_1_.Visible = True
                GroupBox33.Visible = True
                GroupBox7.Visible = False
                GroupBox32.Visible = True
                GroupBox9.Visible = False
                GroupBox10.Visible = False
                T18.Visible = False
                T19.Visible = False
                lblViscosity.Visible = False
                lblHeat.Visible = False
                lblCp.Visible = False
                GroupBox24.Visible = False
                GroupBox23.Visible = False
                lblDP.Text = "Uncorrected Volume"
                Dim tempunit As String = ""
                ' The unit switch is the same as in the other branch, but here the label shows a
                ' daily volume rate instead of a pressure.
                If ROCCommon.RocUsUnit = True Then
                    tempunit = "Mcf/Day"
                Else
                    tempunit = "kM3/Day"
                End If
                lblUnit.Text = tempunit
                Panel3.Visible = False
            End If

        Catch ex As Exception
            ' Errors are logged and not rethrown. A failure can leave some groups shown and others
            ' hidden.
            common.SystemErrorLog(ex, Me.Name, "R2_1_0_CheckedChanged", Now)
        End Try
    End Sub

    Private Sub T23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T42.TextChanged, T41.TextChanged, T40.TextChanged, T27.TextChanged, T26.TextChanged, T25.TextChanged, T39.TextChanged, T38.TextChanged, T37.TextChanged, T36.TextChanged, T35.TextChanged, T34.TextChanged, T33.TextChanged, T32.TextChanged, T31.TextChanged, T30.TextChanged, T29.TextChanged, T28.TextChanged, T24.TextChanged, T23.TextChanged

        Try
            ' Every change in any of the 20 boxes recomputes the full sum. Val reads only the
            ' leading numeric part and gives 0 for text without one. For example, "12.5", "abc"
            ' and "3kg" add up to 15.5. The Double result is stored in txtTotal as text.
            txtTotal.Text = Val(T23.Text) + Val(T24.Text) + Val(T25.Text) + Val(T26.Text) + Val(T27.Text) + Val(T28.Text) + Val(T29.Text) + Val(T30.Text) + Val(T31.Text) + Val(T32.Text) + Val(T33.Text) + Val(T34.Text) + Val(T35.Text) + Val(T36.Text) + Val(T37.Text) + Val(T38.Text) + Val(T39.Text) + Val(T40.Text) + Val(T41.Text) + Val(T42.Text)

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "T23_TextChanged", Now)

        End Try
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' frmmain's input is restored before this form closes.
            My.Forms.frmmain.Enabled = True
            Me.Close()

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
    End Sub

    Private Sub frmMeterValue103_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' FormClosing runs on every close path, including btnClose, so the main window title and
        ' common.ischild are always reset whichever way the form is closed.
        My.Forms.RMISMain.Text = "Remote Management Information System"
        common.ischild = False

    End Sub
End Class
