Imports System.Math

''' <summary>
''' A combo box that only keeps text matching one of its items. On Leave, and when Enter is
''' released, it finds the first item whose text begins with what was typed and replaces the text
''' with that item, or clears the text when none match. It also sets the status bar hint and the
''' text colour when focus changes, and carries Required and ErrorMessage values for callers.
''' </summary>
Public Class ComboPickListBox

    Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)

    End Sub

    Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Status Bar Text"
    Dim str_statustext As String
    Dim s As System.Windows.Forms.StatusBarPanel


#Region "Properties"
    Public Property StatText() As String
        Get
            Return str_statustext
        End Get
        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property


    Public Property StatBar() As StatusBarPanel
        Get
            Return s
        End Get
        Set(ByVal Value As StatusBarPanel)
            s = Value
        End Set
    End Property
#End Region

#End Region

''' <summary>
''' Holds the last FindString result; both Leave and KeyUp overwrite it before reading it.
''' </summary>
Dim Index As Integer

#Region "ComboPickListBox_Leave"
    Private Sub ComboPickListBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        ' Blank or all-space text clears the selection instead of searching.
        If Trim(Text) <> "" Then
            ' FindString matches the first item whose text starts with Text, ignoring case, so
            ' typing "ap" becomes "Apple" when that is the first such item.
            Index = FindString(Text)

            If Index >= 0 Then
                Text = CStr(Items.Item(Index))
            Else
                Text = ""
            End If
        Else
            SelectedIndex = -1
        End If
    End Sub

#End Region

    Private Declare Function SetCursorPos Lib "user32" (ByVal X As Integer, ByVal Y As Integer) As Long

#Region "ComboPickListBox_KeyUp"

    Private Sub ComboPickListBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Moves the mouse pointer to the form's top-left corner on every key release, before the
        ' key is even checked.
        SetCursorPos(FindForm.Left, FindForm.Top)
        If e.KeyCode = Keys.Enter Then
            Index = FindString(Text)

            If Index >= 0 Then
                FindForm.Cursor = Cursors.Arrow
                Text = CStr(Items.Item(Index))
                ' After a match the list is opened so the chosen item shows in the drop-down.
                DroppedDown = True
            Else
                Text = ""
            End If
        End If
    End Sub
#End Region

    Dim req As Boolean
    Dim err_msg As String

#Region "Properties"

    Public Property Required() As Boolean
        Get
            Return req
        End Get
        Set(ByVal Value As Boolean)
            req = Value
        End Set
    End Property

    Public Property ErrorMessage() As String
        Get
            Return err_msg
        End Get
        Set(ByVal Value As String)
            err_msg = Value
        End Set
    End Property
#End Region

#Region "GotFocus"
    Private Sub ComboPickListBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Try
            ' Dark blue text marks focus, and LostFocus sets it back to black.
            Me.ForeColor = System.Drawing.Color.DarkBlue
            If Not IsNothing(StatBar) Then StatBar.Text = str_statustext
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "LostFocus"
    Private Sub ComboPickListBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Try
            If Not IsNothing(StatBar) Then StatBar.Text = ""
            Me.ForeColor = System.Drawing.Color.Black
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
