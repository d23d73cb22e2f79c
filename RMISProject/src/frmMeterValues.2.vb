' Shows a meter's register points and register values, which sit in two shared string arrays, in
' text boxes whose names encode the array index. Load hides fields by product and calls LoadPara.
' Timer1 then repeatedly disables frmmain's tree, calls frmmain.MeterValue, runs LoadPara again
' and restarts itself only while the form is visible. LoadPara chooses the Aga3 or the alternate
' layout from the seventh character of meter_para(2), fills the boxes and then calls Units to set
' unit captions from RocUsUnit and Aga3. Closing stops the timer and clears ischild, which Load
' had set.
Partial Public Class frmMeterValues
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound 101 gives indices 0 to 101. LoadPara indexes it by the digits after the first two
    ''' characters of GroupBox1's text box names, and reads element 2 to pick the layout.
    ''' </summary>
    Public Shared meter_para(101) As String 'This is for holding Register points of Meter
    ''' <summary>
    ''' LoadPara indexes it by digits parsed from the text box names in the other group boxes and
    ''' panels. Elements 13 to 15 are also copied into T69 to T71 for some products.
    ''' </summary>
    Public Shared para_val(101) As String 'This is for holding Register Values of the Meter
    ''' <summary>
    ''' Stopping the timer here keeps Tick from running again against a form that is closing.
    ''' </summary>
    Private Sub frmMeterValues_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
        Timer1.Stop()
    End Sub
    Private Sub frmMeterValues_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            ' The four listed products hide these labels and fields. FB107 shows lbl1 and lbl2.
            ' Any other product keeps the visibility set in the designer.
            If Product = "FB103" Or Product = "FB104" Or Product = "FB503" Or Product = "FB504" Then
                lbl1.Visible = False
                lbl2.Visible = False
                lbl3.Visible = False
                lbl4.Visible = False
                lbl5.Visible = False
                lbl6.Visible = False
                lbl7.Visible = False
                lbl8.Visible = False
                lbl9.Visible = False
                T25_1.Visible = False
                T69.Visible = False
                T70.Visible = False
                T71.Visible = False
                T24.Visible = False
                T25.Visible = False
            ElseIf Product = "FB107" Then
                lbl1.Visible = True
                lbl2.Visible = True
            End If

            LoadPara()

        Catch ex As Exception
            ' LoadPara rethrows its errors, so they are logged here and the form still opens.
            SystemErrorLog(ex, Me.Name, "frmMeterValues_Load", Now())
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Stopped first so the DoEvents calls and the long MeterValue call cannot start
            ' another tick inside this one. It is restarted at the end only if the form is still
            ' visible.
            Timer1.Stop()
            Me.UseWaitCursor = True
            frmmain.trvNode.Enabled = False
            prg1.Visible = True
            ' Each step checks for a wrap before adding 20, because a Value above Maximum is
            ' rejected. With Maximum 100 the bar goes 20, 40, 60, 80, 100 and then is pinned to
            ' Maximum.
            prg1.Value = 20
            If prg1.Value + 20 >= prg1.Maximum Then prg1.Value = 0
            prg1.Value += 20
            ' Lets the bar and wait cursor repaint before the blocking MeterValue call.
            Application.DoEvents()
            ' Runs before LoadPara, so anything it changes is shown on this same tick.
            frmmain.MeterValue()
            If prg1.Value + 20 >= prg1.Maximum Then prg1.Value = 0
            prg1.Value += 20

            Me.UseWaitCursor = False
            Application.DoEvents()
            If prg1.Value + 20 >= prg1.Maximum Then prg1.Value = 0
            prg1.Value += 20
            LoadPara()
            If prg1.Value = prg1.Maximum Then prg1.Value += 20
            prg1.Value += 20
            frmmain.trvNode.Enabled = True
            prg1.Value = prg1.Maximum
            prg1.Visible = False
            Application.DoEvents()
            ' A hidden or closed form stops polling, because the timer is not restarted.
            If Me.Visible Then Timer1.Start()
        Catch ex As Exception
            ' Restores the cursor, the tree and the bar so a failed refresh does not leave the UI
            ' locked. Polling then continues while the form is visible.
            SystemErrorLog(ex, Me.Name, "Timer1_Tick", Now)
            Me.UseWaitCursor = False
            frmmain.trvNode.Enabled = True
            prg1.Visible = False
            If Me.Visible Then Timer1.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Copies both arrays into the text boxes, using each box's name as the index. It switches the
    ''' layout on meter_para(2) and then calls Units, which depends on the Aga3 value set here.
    ''' Errors go to the caller.
    ''' </summary>
    Public Sub LoadPara()
        Try
            Dim L As Integer
            Dim ctl As Control

            For Each ctl In GroupBox1.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    ' Relies on implicit string-to-Integer conversion of the name from its third
                    ' character, so "TT51" reads meter_para(51). A name whose remainder is not
                    ' numeric throws, and the error goes to the caller.
                    L = Mid(ctl.Name, 3)
                    ctl.Text = meter_para(L)
                End If
            Next

            ' The seventh character is compared numerically. "0" selects the Aga3 layout and "1"
            ' the alternate layout. Any other value leaves both Aga3 and the panel visibility as
            ' they were.
            If Mid(meter_para(2), 7, 1) = 0 Then
                Aga3 = True
                GroupBox5.Visible = False
                GroupBox4.Visible = True
                TableLayoutPanel9.Visible = True
                TableLayoutPanel1.Visible = False
                TableLayoutPanel4.Visible = False
                lblUn.Visible = False
                lblDp.Text = "DP"
            ElseIf Mid(meter_para(2), 7, 1) = 1 Then
                Aga3 = False
                GroupBox5.Visible = True
                GroupBox4.Visible = False
                ' Only FB107 shows TableLayoutPanel1 in the alternate layout.
                If Product = "FB107" Then
                    TableLayoutPanel9.Visible = True
                    TableLayoutPanel1.Visible = True
                Else
                    TableLayoutPanel9.Visible = True
                    TableLayoutPanel1.Visible = False
                End If
                TableLayoutPanel4.Visible = True
                lblUn.Visible = True
                lblDp.Text = "Uncorrected Flow Rate"
            End If

            For Each ctl In GroupBox2.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    ' Takes the name from its second character to the end, so "T45" reads
                    ' para_val(45).
                    L = Mid(ctl.Name, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel1.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    L = Mid(ctl.Name, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel2.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    L = Mid(ctl.Name, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel3.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    L = Mid(ctl.Name, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel4.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    L = Mid(ctl.Name, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel8.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    L = Mid(ctl.Name, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel5.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    L = Mid(ctl.Name, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel6.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    ' Takes exactly two characters after the first, so "T25_1" reads para_val(25),
                    ' the same element as "T25".
                    L = Mid(ctl.Name, 2, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel7.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    L = Mid(ctl.Name, 2, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            For Each ctl In TableLayoutPanel9.Controls
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    L = Mid(ctl.Name, 2, 2)
                    ctl.Text = para_val(L)
                End If
            Next

            ' Runs after all the loops, so these three values override whatever the loops wrote
            ' into T69 to T71.
            If (Product = "FB103" Or Product = "FB104" Or Product = "FB503" Or Product = "FB504") And Aga3 = False Then
                T69.Text = para_val(13)
                T70.Text = para_val(14)
                T71.Text = para_val(15)
            End If


            ' Called last because the captions depend on the Aga3 value decided above.
            Units()


        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' Replacing every typed character with Chr(0) discards it, so users cannot type into any of
    ''' the listed boxes.
    ''' </summary>
    Private Sub textbox_valdation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T0.KeyPress, T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T8.KeyPress, T9.KeyPress, T12.KeyPress, T16.KeyPress, T16_1.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T24.KeyPress, T24_1.KeyPress, T25.KeyPress, T25_1.KeyPress, T26.KeyPress, T27.KeyPress, T32.KeyPress, T36.KeyPress, T37.KeyPress, T38.KeyPress, T39.KeyPress, T40.KeyPress, T41.KeyPress, T42.KeyPress, T43.KeyPress, T44.KeyPress, T45.KeyPress, T46.KeyPress, T47.KeyPress, T48.KeyPress, T49.KeyPress, T50.KeyPress, T51.KeyPress, T52.KeyPress, T53.KeyPress, T54.KeyPress, T55.KeyPress, T63.KeyPress, T64.KeyPress, T65.KeyPress, T66.KeyPress, T67.KeyPress, T69.KeyPress, T70.KeyPress, T71.KeyPress, TT51.KeyPress, TT52.KeyPress, TT53.KeyPress
        Try
            e.KeyChar = Chr(0)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now())
        End Try
    End Sub
    ''' <summary>
    ''' Sets unit captions for four cases: US or metric units, each with or without Aga3. In the
    ''' alternate mode lblPress shows a flow-rate unit, to match lblDp reading "Uncorrected Flow
    ''' Rate". Label41, Label42, Label44, Label45 and lbl9 are set only in the Aga3 branches, and
    ''' lbl6 and lbl7 only in the others, so after a mode change they keep their earlier text.
    ''' </summary>
    Private Sub Units()
        Try
            If RocUsUnit Then
                If Aga3 = True Then
                    lblPress.Text = "InH2O"
                    Label20.Text = "PSI"
                    Label18.Text = "DegF"
                    lblFlowH.Text = "CF/Hour"
                    lblFlowD.Text = "MCF/Day"
                    Label6.Text = "BTU/Hour"
                    Label11.Text = "MMBTU/Day"
                    lblMcfMlb.Text = "MCF"
                    Label21.Text = "MMBTU"
                    Label22.Text = "Minutes"
                    Label41.Text = "PSIA"
                    Label42.Text = "Lb/Cf"
                    ' lbl9 copies the density unit just set on Label42, so the two always match.
                    lbl9.Text = Label42.Text
                    Label44.Text = "Inches"
                    Label45.Text = "Inches"
                Else
                    lblPress.Text = "MCF/Day"
                    Label20.Text = "PSI"
                    Label18.Text = "DegF"
                    lblFlowH.Text = "CF/Hour"
                    lblFlowD.Text = "MCF/Day"
                    Label6.Text = "BTU/Hour"
                    Label11.Text = "MMBTU/Day"
                    lblMcfMlb.Text = "MCF"
                    Label21.Text = "MMBTU"
                    Label22.Text = "Minutes"
                    lbl7.Text = "Lb/Cf"
                    lbl6.Text = lbl7.Text
                End If
            Else
                If Aga3 = True Then
                    lblPress.Text = "kPa"
                    Label20.Text = "kPa"
                    Label18.Text = "DegC"
                    lblFlowH.Text = "M3/Hour"
                    lblFlowD.Text = "kM3/Day"
                    Label6.Text = "MJ/Hour"
                    Label11.Text = "GJ/Day"
                    lblMcfMlb.Text = "kM3"
                    Label21.Text = "GJ"
                    Label22.Text = "Minutes"
                    Label41.Text = "kPa"
                    Label42.Text = "Kg/M3"
                    lbl9.Text = Label42.Text
                    Label44.Text = "Millimeters"
                    Label45.Text = "Millimeters"
                Else
                    lblPress.Text = "kM3/day"
                    Label20.Text = "kPa"
                    Label18.Text = "DegC"
                    lblFlowH.Text = "M3/Hour"
                    lblFlowD.Text = "kM3/Day"
                    Label6.Text = "MJ/Hour"
                    Label11.Text = "GJ/Day"
                    lblMcfMlb.Text = "kM3"
                    Label21.Text = "GJ"
                    Label22.Text = "Minutes"
                    lbl7.Text = "Kg/M3"
                    lbl6.Text = lbl7.Text
                End If
            End If
        Catch ex As Exception
            ' Rethrown to LoadPara, which rethrows it to the Load or Tick handler that logs it.
            Throw
        End Try
    End Sub

End Class
