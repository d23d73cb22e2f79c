' Date-time picker that snaps minute spinning to quarter hours and shows a status text in an
' optional status bar panel while focused. Enter records the starting minute and value.
' ValueChanged compares each new minute with the recorded one and moves a one-minute step on to
' the next or previous quarter. It restores the entered value when the minute lands more than one
' minute from a quarter.
Imports System.Drawing.Color
Imports System.Windows.Forms

Public Class TimePicker15

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private s As System.Windows.Forms.StatusBarPanel

    Private str_statustext As String

    Private req As Boolean

#Region "Properties"

    ' The status bar text as variable
    Public Property StatText() As String
        Get
            StatText = str_statustext
        End Get
        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property


    ' status bar panel object
    Public Property StatBar() As System.Windows.Forms.StatusBarPanel
        Get
            StatBar = s
        End Get
        Set(ByVal Value As System.Windows.Forms.StatusBarPanel)
            s = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Highlights the control and shows StatText in the panel when one is set; LostFocus undoes
    ''' both.
    ''' </summary>
    Private Sub TimePicker15_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Try
            'turn forecolor to Dark Blue
            Me.ForeColor = System.Drawing.Color.DarkBlue
            'if a status bar is required then set him

            If IsNothing(StatBar) = False Then
                StatBar.Text = str_statustext
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub TimePicker15_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Try

            If IsNothing(StatBar) = False Then
                StatBar.Text = ""
            End If
            'turn forecolor to black
            Me.ForeColor = System.Drawing.Color.Black
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Last accepted minute, as text, set on Enter and after each snap; each new minute is compared
    ''' against it to find the step direction.
    ''' </summary>
    Dim strCFLastMinuteSelected As String
    ''' <summary>
    ''' Value text captured on Enter and restored when the minute leaves the quarter grid.
    ''' </summary>
    Dim oldtime As String
    Private Sub TimePicker15_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        strCFLastMinuteSelected = Me.Value.Minute.ToString
        oldtime = Me.Value.ToString
    End Sub

    Private Sub DTimePicker15_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ValueChanged
        ' Goes on only for quarter marks and the minutes one either side of them; any other minute
        ' reverts.
        If Me.Value.Minute = 0 Or Me.Value.Minute = 1 Or Me.Value.Minute = 59 Or Me.Value.Minute = 15 Or Me.Value.Minute = 14 Or Me.Value.Minute = 16 Or Me.Value.Minute = 30 Or Me.Value.Minute = 31 Or Me.Value.Minute = 29 Or Me.Value.Minute = 45 Or Me.Value.Minute = 46 Or Me.Value.Minute = 44 Then
            If strCFLastMinuteSelected <> "" And strCFLastMinuteSelected <> Me.Value.Minute.ToString Then
                ' Previous minus new minute: -1 means a step up, e.g. 15 to 16. A step down gives
                ' 1, or -59 when 0 wraps to 59.
                Dim i_int_difference As Integer = CInt(Val(strCFLastMinuteSelected)) - CInt(Val(Me.Value.Minute.ToString))
                ' Landing exactly on a quarter needs no change, so the nested ValueChanged raised
                ' by the assignments below does nothing.
                Select Case Me.Value.Minute.ToString
                    Case "0"
                    Case "15"
                    Case "30"
                    Case "45"
                    Case Else
                        Select Case strCFLastMinuteSelected
                            Case "0"
                                ' From 0, a new minute of 1 becomes 15. 10:00 spun down shows
                                ' 10:59, which becomes 10:45 and then 9:45.
                                If i_int_difference = -1 Then
                                    Me.Value = Me.Value.AddMinutes(14)
                                Else
                                    Me.Value = Me.Value.AddMinutes(-14)
                                    Me.Value = Me.Value.AddHours(-1)
                                End If
                            Case "15"
                                ' From 15, 16 becomes 30 and 14 becomes 0; 30 and 45 work the same
                                ' way.
                                If i_int_difference = -1 Then
                                    Me.Value = Me.Value.AddMinutes(14)
                                Else
                                    Me.Value = Me.Value.AddMinutes(-14)
                                End If
                            Case "30"
                                If i_int_difference = -1 Then
                                    Me.Value = Me.Value.AddMinutes(14)
                                Else
                                    Me.Value = Me.Value.AddMinutes(-14)
                                End If
                            Case "45"
                                If i_int_difference = -1 Then
                                    Me.Value = Me.Value.AddMinutes(14)
                                Else
                                    Me.Value = Me.Value.AddMinutes(-14)
                                End If
                        End Select
                        ' Records the snapped minute so the next step is measured from the new
                        ' quarter.
                        strCFLastMinuteSelected = Me.Value.Minute.ToString
                End Select
            End If
        Else
            ' Rejects the change by converting the text captured on Enter back to a date.
            If oldtime <> Nothing Or oldtime <> "" Then
                Me.Value = oldtime
            End If
        End If
    End Sub

End Class
