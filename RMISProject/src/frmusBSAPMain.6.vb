' Fills a monitoring screen from shared parameter and unit arrays and runs two timer handlers.
' PanelShow copies para_val entries into each TextBox and unit_str entries into each short-named
' Label, taking the index from the digits after the first character of the control's name. It then
' looks up unit names in the first UnitDs table and advances prgOvr by 5 after each stage.
' Timer1_Tick runs MonEvent once and Timer2_Tick sets TimeOut, and each stops its own timer.
' FormShow embeds a form inside PnlLoad.
Imports Microsoft.Win32

Partial Public Class frmusBSAPMain
    Inherits System.Windows.Forms.Form

    Public Delegate Sub MonEventHandler()

    ''' <summary>
    ''' Any exception, such as a control name whose suffix is not numeric, is rethrown to the caller
    ''' rather than logged here.
    ''' </summary>
    Public Sub PanelShow()
        Try
            ' Only "7" and "3" change the layout; any other AgaType leaves TableLayoutPanel6
            ' visibility and the lblDP caption as they were.
            If AgaType = "7" Then
                TableLayoutPanel6.Visible = True
                lblDP.Text = "Freq."
            ElseIf AgaType = "3" Then
                TableLayoutPanel6.Visible = False
                lblDP.Text = "DP"
            End If

            Dim ctr As Control
            Dim i_int As Integer
            Dim l As Integer

            ' Resetting to 0 on reaching Maximum before adding 5 keeps the bar cycling; the add
            ' stays within range only while Maximum is a multiple of 5.
            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            'Start With Reading Parameter Values On Flow Computer Screen.
            For Each ctr In TableLayoutPanel1.Controls
                If TypeOf (ctr) Is TextBox Then
                    ' A TextBox named "T12" gives Mid("T12", 2) = "12", so it shows para_val(12);
                    ' a non-numeric suffix makes CInt throw.
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(i_int)
                End If
            Next ctr

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel2.Controls
                If TypeOf (ctr) Is TextBox Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(i_int)
                End If
            Next ctr

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel3.Controls
                If TypeOf (ctr) Is TextBox Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(i_int)
                End If
            Next ctr

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel4.Controls
                If TypeOf (ctr) Is TextBox Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(i_int)
                End If
            Next ctr

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel5.Controls
                If TypeOf (ctr) Is TextBox Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = para_val(i_int)

                End If
            Next ctr

            'Reading Unit Strings.
            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel1.Controls
                ' The length check keeps names of up to three characters, such as "L6" or "L24",
                ' and skips longer names like "lblDP", whose suffix is not a number.
                If TypeOf (ctr) Is CommonControls.Label AndAlso Len(ctr.Name) <= 3 Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = unit_str(i_int)
                End If
            Next ctr

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel2.Controls
                If TypeOf (ctr) Is CommonControls.Label AndAlso Len(ctr.Name) <= 3 Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = unit_str(i_int)
                End If
            Next ctr

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel3.Controls
                If TypeOf (ctr) Is CommonControls.Label AndAlso Len(ctr.Name) <= 3 Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = unit_str(i_int)
                End If
            Next ctr

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel4.Controls
                If TypeOf (ctr) Is CommonControls.Label AndAlso Len(ctr.Name) <= 3 Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = unit_str(i_int)
                End If
            Next ctr

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            For Each ctr In TableLayoutPanel5.Controls
                If TypeOf (ctr) Is CommonControls.Label AndAlso Len(ctr.Name) <= 3 Then
                    i_int = CInt(Mid(ctr.Name, 2))
                    ctr.Text = unit_str(i_int)
                End If
            Next ctr



            Dim data() As DataRow
            ' The filter string is built from CInt(para_val(16)), so the stored parameter must be
            ' numeric, and the srno row it picks names the energy unit shown in L6.
            data = UnitDs.Tables(0).Select("Abbrev = 'Energy' and srno=" & CInt(para_val(16)) & "")
            If data.Length > 0 Then
                L6.Text = data(0).Item("Name")
            End If


            data = UnitDs.Tables(0).Select("Abbrev = 'Flow' and srno=" & CInt(para_val(17)) & "")
            If data.Length > 0 Then
                L8.Text = data(0).Item("Name")
                ' L9 through L11 take the part of the flow unit before the first "/"; for a name
                ' "X/h", InStr returns 2, and Mid(…, 1, 1) gives "X".
                l = InStr(L8.Text, "/")
                L9.Text = Mid(L8.Text, 1, l - 1)
                L10.Text = L9.Text
                L11.Text = L9.Text
            End If
            ' L12 is built in two steps, the rate unit name and then "/" plus the time unit picked
            ' by para_val(13); if the rate row is missing, the time part is appended to L12's
            ' existing text.
            data = UnitDs.Tables(0).Select("Abbrev = 'Erate' and srno=" & CInt(para_val(18)) & "")
            If data.Length > 0 Then
                L12.Text = data(0).Item("Name")
            End If
            data = UnitDs.Tables(0).Select("Abbrev = 'Time' and srno=" & CInt(para_val(13)) & "")
            If data.Length > 0 Then
                L12.Text = L12.Text & "/" & data(0).Item("Name")
            End If
            ' These copies must come after both lookups so that L14 and L15 get the finished
            ' rate/time text.
            L14.Text = L12.Text
            L15.Text = L12.Text

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            ' Panel 6 is filled only for AgaType "7", the same case in which it was made visible
            ' above.
            If AgaType = "7" Then
                For Each ctr In TableLayoutPanel6.Controls
                    If TypeOf (ctr) Is TextBox Then
                        i_int = CInt(Mid(ctr.Name, 2))
                        ctr.Text = para_val(i_int)
                    End If
                Next ctr

                For Each ctr In TableLayoutPanel6.Controls
                    If TypeOf (ctr) Is CommonControls.Label AndAlso Len(ctr.Name) <= 3 Then
                        i_int = CInt(Mid(ctr.Name, 2))
                        ctr.Text = unit_str(i_int)
                    End If
                Next ctr
                data = UnitDs.Tables(0).Select("Abbrev = 'Accum' and srno=" & CInt(para_val(24)) & "")
                If data.Length > 0 Then
                    L24.Text = data(0).Item("Name")
                    ' Same split as the flow unit: L16 and L17 get the accumulated unit name up to
                    ' its first "/".
                    l = InStr(L24.Text, "/")
                    L16.Text = Mid(L24.Text, 1, l - 1)
                    L17.Text = L16.Text
                End If
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Stopping the timer first makes this a one-shot call, so MonEvent runs once per Timer1 start
    ''' even if the handler takes longer than the interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Stop()
            Timer1.Enabled = False
            If MonEvent IsNot Nothing Then
                MonEvent.Invoke()
            End If

        Catch ex As Exception
            ' Errors are logged with the form name and time rather than rethrown, so a failing
            ' MonEvent does not escape the timer event.
            SystemErrorLog(ex, Me.Name, "Timer1_Tick", Now)
        End Try
    End Sub
    Public Delegate Sub showDisEventHandler()
    ''' <summary>
    ''' obj is late-bound, so the toplevel, BringToFront and Show calls are resolved at run time and
    ''' fail there if obj lacks them.
    ''' </summary>
    Private Sub FormShow(ByRef obj As Object)
        Try
            PnlLoad.Visible = True
            ' A WinForms Form must stop being top-level before it can be added to another
            ' control's Controls collection, so this has to come before the Add.
            obj.toplevel = False
            PnlLoad.Controls.Add(obj)
            obj.BringToFront()
            obj.Show()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' One-shot timeout: each start of Timer2 sets the shared TimeOut flag once and then stops the
    ''' timer.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        TimeOut = True
        Timer2.Stop()
    End Sub
End Class
