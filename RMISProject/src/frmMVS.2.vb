' Shows a shared table of parameter strings in a form. It fills text boxes directly and reads some
' strings as sequences of 0/1 characters to pick radio buttons and status texts. On load, the main
' window's title gets Node.Text appended, ischild is set, LoadPara fills the controls, set_right
' runs and the first tab is selected. Closing restores the title and clears ischild. LoadPara
' depends on text boxes being named so that everything after the first character is a para_val
' index. Any exception from the load steps reaches the load handler and is passed to
' SystemErrorLog.
Imports CommonLib
Imports System.Windows.Forms
Partial Public Class frmMVS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by all instances and holds indexes 0 to 101. LoadPara only reads it, so the form
    ''' shows whatever the array holds at load time.
    ''' </summary>
    Public Shared para_val(101) As String

    ''' <summary>
    ''' Re-enables frmmain before closing. The FormClosing handler then resets the main title and
    ''' ischild.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmmain.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmMVS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System"
        ischild = False
    End Sub

    Private Sub fmMVS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " + Node.Text
            ischild = True
            LoadPara()
            set_right()
            TabControlEX1.SelectTab(0)
        Catch ex As Exception
            ' An exception here, including one rethrown by LoadPara, skips set_right and the tab
            ' selection.
            SystemErrorLog(ex, Me.Name, "fmMVS_Load", Now)
        End Try
    End Sub

    Sub LoadPara()
        Try
            Dim ct As Control
            Dim index As Integer
            For Each ct In GroupBox1.Controls
                If TypeOf ct Is CommonControls.Textbox Then
                    ' The index is the name minus its first character, converted implicitly, so
                    ' T12 gives "12" and reads para_val(12). A name whose remainder is not a
                    ' number, or is above 101, raises an exception.
                    index = Mid(ct.Name, 2)
                    ct.Text = para_val(index)
                End If
            Next
            For Each ct In GroupBox2.Controls
                If TypeOf ct Is CommonControls.Textbox Then
                    index = Mid(ct.Name, 2)
                    ct.Text = para_val(index)
                End If
            Next
            For Each ct In GroupBox5.Controls
                If TypeOf ct Is CommonControls.Textbox Then
                    index = Mid(ct.Name, 2)
                    ct.Text = para_val(index)
                End If
            Next
            ' T0 and T4 are filled one by one rather than through a group box loop.
            T0.Text = para_val(0)

            T4.Text = para_val(4)

            For Each ct In GroupBox9.Controls
                If TypeOf ct Is CommonControls.Textbox Then
                    index = Mid(ct.Name, 2)
                    ct.Text = para_val(index)
                End If
            Next
            For Each ct In GroupBox10.Controls
                If TypeOf ct Is CommonControls.Textbox Then
                    index = Mid(ct.Name, 2)
                    ct.Text = para_val(index)
                End If
            Next
            For Each ct In GroupBox11.Controls
                If TypeOf ct Is CommonControls.Textbox Then
                    index = Mid(ct.Name, 2)
                    ct.Text = para_val(index)
                End If
            Next
            ' Mid positions are 1-based from the left, so if para_val(34) is "00000001" then
            ' position 8 is "1" and R34_0_1 is checked. Each character is compared with a number,
            ' so these positions need to hold digits.
            Dim word As String
            word = para_val(34)
            If Mid(word, 8, 1) = 1 Then
                R34_0_1.Checked = 1
            Else
                R34_0_0.Checked = 1
            End If

            If Mid(word, 4, 1) = 1 Then
                R34_4_1.Checked = 1
            Else
                R34_4_0.Checked = 1
            End If
            ' Positions 2 and 3 together pick one of four buttons: "00" R34_5, "01" R34_5_2, "10"
            ' R34_5_1, "11" R34_5_3. Any other pair checks none.
            If Mid(word, 2, 1) = 0 And Mid(word, 3, 1) = 0 Then
                R34_5.Checked = 1
            ElseIf Mid(word, 2, 1) = 0 And Mid(word, 3, 1) = 1 Then
                R34_5_2.Checked = 1
            ElseIf Mid(word, 2, 1) = 1 And Mid(word, 3, 1) = 0 Then
                R34_5_1.Checked = 1
            ElseIf Mid(word, 2, 1) = 1 And Mid(word, 3, 1) = 1 Then
                R34_5_3.Checked = 1
            End If

            ' Positions 5, 6 and 7 drive R2_3, R2_2 and R2_1. Each checks its _1 button for "1"
            ' and its _0 button otherwise.
            word = para_val(2)
            If Mid(word, 5, 1) = 1 Then
                R2_3_1.Checked = 1
            Else
                R2_3_0.Checked = 1
            End If
            If Mid(word, 6, 1) = 1 Then
                R2_2_1.Checked = 1
            Else
                R2_2_0.Checked = 1
            End If
            If Mid(word, 7, 1) = 1 Then
                R2_1_1.Checked = 1
            Else
                R2_1_0.Checked = 1
            End If
            word = para_val(40)
            If Mid(word, 4, 1) = 1 Then
                R40_4_1.Checked = 1
            Else
                R40_4_0.Checked = 1
            End If

            word = para_val(46)
            If Mid(word, 4, 1) = 1 Then
                R46_4_1.Checked = 1
            Else
                R46_4_0.Checked = 1
            End If

            ' The first matching position wins, so "01000101" shows Point Fail even though
            ' positions 6 and 8 are also 1. The same rule repeats for para_val(41) and
            ' para_val(47).
            word = para_val(35)
            If Mid(word, 2, 1) = 1 Then
                T35.Text = "Point Fail"
            ElseIf Mid(word, 6, 1) = 1 Then
                T35.Text = "High Alarm"
            ElseIf Mid(word, 8, 1) = 1 Then
                T35.Text = "Low Alarm"
            Else
                T35.Text = ""
            End If
            word = para_val(41)
            If Mid(word, 2, 1) = 1 Then
                T41.Text = "Point Fail"
            ElseIf Mid(word, 6, 1) = 1 Then
                T41.Text = "High Alarm"
            ElseIf Mid(word, 8, 1) = 1 Then
                T41.Text = "Low Alarm"
            Else
                T41.Text = ""
            End If

            word = para_val(47)
            If Mid(word, 2, 1) = 1 Then
                T47.Text = "Point Fail"
            ElseIf Mid(word, 6, 1) = 1 Then
                T47.Text = "High Alarm"
            ElseIf Mid(word, 8, 1) = 1 Then
                T47.Text = "Low Alarm"
            Else
                T47.Text = ""
            End If

            ' A value other than 1 or 0 leaves R30, R31 and T3 as they were.
            If para_val(3) = 1 Then
                R31.Checked = 1
                T3.Text = "Normal Poll"
            ElseIf para_val(3) = 0 Then
                R30.Checked = 1
                T3.Text = "Off Scan"
            End If
            ' Positions are checked from 1 to 8, and the first "1" picks the text. If no position
            ' is 1, T5 keeps its previous text.
            word = para_val(5)
            If Mid(word, 1, 1) = 1 Then
                T5.Text = "On Scan"
            ElseIf Mid(word, 2, 1) = 1 Then
                T5.Text = "485 Comm Fail"
            ElseIf Mid(word, 3, 1) = 1 Then
                T5.Text = "Sensor Comm Fail"
            ElseIf Mid(word, 4, 1) = 1 Then
                T5.Text = "Input Frozen"
            ElseIf Mid(word, 5, 1) = 1 Then
                T5.Text = "Not Used"
            ElseIf Mid(word, 6, 1) = 1 Then
                T5.Text = "PT Fail"
            ElseIf Mid(word, 7, 1) = 1 Then
                T5.Text = "AP Fail"
            ElseIf Mid(word, 8, 1) = 1 Then
                T5.Text = "DP Fail"
            End If
        Catch ex As Exception
            ' Rethrows with the original stack so the load handler logs it.
            Throw
        End Try
    End Sub

End Class
