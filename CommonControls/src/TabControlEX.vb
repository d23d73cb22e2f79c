Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Resources
Imports System.Drawing.Design

''' <summary>
''' Tab control that sends tab changes made by mouse click, arrow keys and Ctrl+Tab through a
''' cancellable SelectedIndexChanging event, skipping disabled pages.
''' </summary>
Public Class TabControlEX
    Inherits TabControl

    Private components As IContainer

    Public Sub New()
        MyBase.new()
        InitializeComponent()
    End Sub


    'NOTE: The following procedure is required by the Component Designer
    'Do not use the code editor to modify it.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub
    'Overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Raised before a user-driven switch; a handler can set Cancel on the args to keep the current
    ''' tab.
    ''' </summary>
    Public Event SelectedIndexChanging As SelectedTabPageChangeEventHandler
    Protected Overrides Sub WndProc(ByRef m As Message)

        ' On left-button down, LParam packs x in the low word and y in the high word (0x00140032
        ' gives point 50,20). A click on a disabled header is swallowed; a click on an enabled one
        ' goes through OnSelectedIndexChanging instead of the base handler. Clicks outside any
        ' header fall through.
        If (m.Msg = &H201) Then ' WM_LBUTTONDOWN 
            Dim clickedTab As TabPage = TestTab(New Point(m.LParam.ToInt32()))
            If Not clickedTab Is Nothing Then
                If Not clickedTab.Enabled Then Return
                Dim e As New TabPageChangeEventArgs(SelectedTab, clickedTab)
                OnSelectedIndexChanging(e)
                Return
            End If
        End If
        MyBase.WndProc(m)
    End Sub
    Protected Overrides Sub OnKeyDown(ByVal ke As KeyEventArgs)

        ' Key values 37 to 40 are Left, Up, Right and Down; marking them handled keeps the base
        ' control from also moving the selection.
        If ke.KeyValue >= 37 AndAlso ke.KeyValue <= 40 Then
            ke.Handled = True
            Dim nextTab As TabPage = Nothing
            Dim tabRect As Rectangle = GetTabRect(SelectedIndex)
            Dim isEnabled As Boolean = False

            ' Probes a point 3 pixels past the current header's edge in the arrow's direction; if
            ' that lands on a disabled tab, it probes again from that tab's rectangle, stopping at
            ' an enabled tab or empty space.
            Do
                Dim testPt As Point
                If ke.KeyCode = Keys.Left Then
                    testPt = New Point(tabRect.Left - 3, tabRect.Top)
                ElseIf ke.KeyCode = Keys.Up Then
                    testPt = New Point(tabRect.Left, tabRect.Top - 3)
                ElseIf ke.KeyCode = Keys.Right Then
                    testPt = New Point(tabRect.Right + 3, tabRect.Top)
                Else
                    testPt = New Point(tabRect.Left, tabRect.Bottom + 3)
                End If
                nextTab = TestTab(testPt)
                If Not nextTab Is Nothing Then
                    isEnabled = nextTab.Enabled
                    tabRect = GetTabRect(Me.TabPages.IndexOf(nextTab))
                End If
            Loop While (Not nextTab Is Nothing) AndAlso Not isEnabled
            ' Nothing lies beside the header, so it falls back to index order without wrapping:
            ' Right (39) and Down (40) are above 38 and search forward, while Left and Up search
            ' backward.
            If (nextTab Is Nothing) Then
                nextTab = GetNextEnabledTab(ke.KeyValue > 38, False)
            End If
            If Not nextTab Is Nothing AndAlso Not nextTab Is SelectedTab Then
                Dim e As New TabPageChangeEventArgs(SelectedTab, nextTab)
                OnSelectedIndexChanging(e)

            End If
        End If
        MyBase.OnKeyDown(ke)
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Ctrl+Tab moves forward and Ctrl+Shift+Tab moves backward with wrapping. Returning True
        ' consumes the key even when the found tab is already selected; if no page is enabled, the
        ' key goes to the base.
        If (keyData = (Keys.Control Or Keys.Tab)) _
        OrElse (keyData = (Keys.Shift Or Keys.Control Or Keys.Tab)) Then
            Dim nextTab As TabPage = GetNextEnabledTab((keyData And Keys.Shift) = 0, True)
            If Not nextTab Is Nothing Then
                If Not nextTab Is SelectedTab Then
                    Dim e As New TabPageChangeEventArgs(SelectedTab, nextTab)
                    OnSelectedIndexChanging(e)
                End If
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' All three input paths end here: the event is raised first, and the selection changes only if
    ''' no handler cancelled.
    ''' </summary>
    Protected Overridable Sub OnSelectedIndexChanging(ByVal e As TabPageChangeEventArgs)
        RaiseEvent SelectedIndexChanging(Me, e)
        If Not e.Cancel Then
            SelectedTab = e.NextTab
        End If
    End Sub
    ''' <summary>
    ''' Returns the first page whose header rectangle contains the point, or Nothing.
    ''' </summary>
    Private Function TestTab(ByVal pt As Point) As TabPage
        Dim i As Integer
        For i = 0 To TabCount - 1
            If GetTabRect(i).Contains(pt.X, pt.Y) Then
                Return TabPages(i)
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' With 4 tabs, selection 2, forward and wrap, and tab 3 disabled, it checks 3 and then
    ''' restarts at 0, returning tab 0. The wrap pass includes the selected index, so a lone enabled
    ''' current tab is returned.
    ''' </summary>
    Private Function GetNextEnabledTab(ByVal forward As Boolean, ByVal wrap As Boolean) As TabPage
        Dim posn As Integer
        If forward Then
            For posn = SelectedIndex + 1 To TabCount - 1

                If TabPages(posn).Enabled Then
                    Return TabPages(posn)
                End If
            Next
            If wrap Then
                For posn = 0 To SelectedIndex

                    If TabPages(posn).Enabled Then
                        Return TabPages(posn)
                    End If
                Next

            End If
        Else
            For posn = SelectedIndex - 1 To 0 Step -1

                If TabPages(posn).Enabled Then
                    Return TabPages(posn)
                End If
            Next
            If wrap Then
                For posn = TabCount - 1 To SelectedIndex Step -1

                    If TabPages(posn).Enabled Then
                        Return TabPages(posn)
                    End If
                Next
            End If
        End If
        Return Nothing
    End Function

End Class
