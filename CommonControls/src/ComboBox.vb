''' <summary>
''' A combo box that shows a status bar hint while focused, trims its text on read, and carries
''' Required and ErrorMessage values for callers to check. SetComboWidth widens the drop-down list
''' to fit the longest item. It asks the native control for each item's text length, puts the
''' longest item's text into Label1 with this control's font, and derives the drop-down width from
''' Label1's width.
''' </summary>
Public Class ComboBox

    Public Sub New()
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "CB_SETDROPPEDWIDTH(adjust width of the dropped part)"
    Const CB_GETDROPPEDWIDTH As Short = 351
    Const CB_SETDROPPEDWIDTH As Short = 352
    Const CB_GETLBTEXTLEN As Short = 329

    Private Declare Function SendMessage Lib "user32" _
    Alias "SendMessageA" _
    (ByVal hwnd As Integer, _
    ByVal wMsg As Integer, _
    ByVal wParam As Integer, _
    ByRef lParam As Integer) As Integer

#End Region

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

#Region "GotFocus"
    Private Sub Combobox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Try
            Me.ForeColor = Color.Black
            If Not IsNothing(StatBar) Then StatBar.Text = str_statustext
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "LostFocus"
    Private Sub Combobox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Try
            If Not IsNothing(StatBar) Then StatBar.Text = ""
            Me.ForeColor = Color.Black
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#End Region

    'To fix some trailing space message
    Public Overrides Property Text() As String
        Get
            ' Reads trim leading and trailing spaces while writes store the value unchanged, so
            ' reading back can differ from what was set.
            Return Trim(MyBase.Text)
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
        End Set
    End Property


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

    Public Sub SetComboWidth()
        Dim intCounter As Integer
        Dim intMaxtextWidth As Integer
        Dim intComboWidth As Integer
        Dim intRetcode As Integer
        Dim strItem As String

        Label1.Font = Me.Font

        For intCounter = 0 To Items.Count - 1
            ' CB_GETLBTEXTLEN returns the character count of item intCounter, so the longest item
            ' is chosen by character count, not by drawn pixel width.
            intRetcode = SendMessage(Me.Handle.ToInt32, CB_GETLBTEXTLEN, _
            intCounter, 0)
            ' Only a strictly longer item replaces the candidate, so among equal lengths the first
            ' one wins; with no items Label1 keeps whatever text it had before.
            If intRetcode > intMaxtextWidth Then
                intMaxtextWidth = intRetcode
                strItem = GetItemText(Items(intCounter))
                Label1.Text = strItem
            End If

        Next intCounter

        ' Scales Label1's width by 220/233, and assigning to an Integer rounds the result; for
        ' example, a label width of 233 gives 220.
        intComboWidth = Label1.Width * 220 / 233

        ' Passes the computed width through wParam; this changes only the dropped list, not the
        ' width of the closed box.
        intRetcode = SendMessage(Me.Handle.ToInt32, _
        CB_SETDROPPEDWIDTH, intComboWidth, 0)

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
