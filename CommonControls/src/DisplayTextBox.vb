' A text box that selects all its text on focus, shows a status message in an optional
' StatusBarPanel while focused, and checks its trimmed text against a regular expression.
' ValidationExpression builds the Regex, IsValid runs it, and the OnValidated overload uses the
' result to colour the text red or black. The Text getter trims whitespace, so validation never
' sees leading or trailing spaces.
Option Explicit On 
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Text.RegularExpressions

Partial Public Class DisplayTextBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub DisplayTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Try
            ' Simulated Home then Shift+End keystrokes select from the start to the end of the
            ' line. They reach whichever control is active when they are processed.
            System.Windows.Forms.SendKeys.Send("{HOME}+{END}")
            Me.ForeColor = System.Drawing.Color.DarkBlue
            If Not IsNothing(StatBar) Then
                StatBar.Text = str_statustext
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub DisplayTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = ""
            End If
            Me.ForeColor = System.Drawing.Color.Black
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private statusPanel As StatusBarPanel
    Private str_statustext As String
    Public Property StatText() As String
        Get
            StatText = str_statustext
        End Get
        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property
    Public Property StatBar() As StatusBarPanel
        Get
            StatBar = statusPanel
        End Get
        Set(ByVal Value As StatusBarPanel)
            statusPanel = Value
        End Set
    End Property




    ''' <summary>
    ''' Text colour that OnValidated applies when IsValid is false.
    ''' </summary>
    Protected mErrorColor As Color = Color.Red
    Protected mErrorMessage As String
    Protected mValidationExpression As Regex
    Protected validationPattern As String


    Public Property ErrorMessage() As String
        Get
            Return mErrorMessage
        End Get
        Set(ByVal Value As String)
            mErrorMessage = Value
        End Set
    End Property

    Public ReadOnly Property IsValid() As Boolean
        Get
            ' With no pattern set, the text always counts as valid. IsMatch succeeds on a match
            ' anywhere in the text. For example, "\d+" accepts "ab1", while "^\d+$" rejects it.
            Return mValidationExpression Is Nothing OrElse mValidationExpression.IsMatch(Me.Text)
        End Get
    End Property

    Public Property ValidationExpression() As String
        Get
            Return validationPattern
        End Get
        Set(ByVal Value As String)

            ' The Regex is built before the pattern is stored. An invalid pattern therefore throws
            ' an ArgumentException and leaves both fields unchanged.
            mValidationExpression = New Regex(Value)
            validationPattern = Value

        End Set
    End Property
    ''' <summary>
    ''' This is an overload, not an override, so it runs only when called explicitly with an
    ''' ErrorProvider. err must not be Nothing.
    ''' </summary>
    Protected Overloads Sub OnValidated(ByVal e As EventArgs, ByVal err As ErrorProvider)
        Try
            If Not IsValid Then
                Me.ForeColor = mErrorColor
            Else
                Me.ForeColor = Color.Black
            End If
            ' Together with NeverBlink, this keeps the provider's icon from flashing.
            err.BlinkRate = 0
            err.BlinkStyle = ErrorBlinkStyle.NeverBlink
            MyBase.OnValidated(e)
        Catch ex As Exception
            Throw
        End Try
    End Sub


    Dim unusedButton As New System.Windows.Forms.Button
    Private req As Boolean
    ''' <summary>
    ''' The shown code only stores this flag and never reads it.
    ''' </summary>
    Public Property Required() As Boolean
        Get
            Required = req
        End Get
        Set(ByVal Value As Boolean)
            req = Value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            ' Only the returned value is trimmed. The setter stores the text unchanged, so the
            ' underlying text can keep its spaces.
            Return Trim(MyBase.Text)
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
        End Set
    End Property

End Class
