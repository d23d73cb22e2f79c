''' <summary>
''' A masked edit box in the VB6 manner: Mask uses # for a digit, MaskCharInclude says whether Text
''' carries the mask's literals, and MaxLength counts the characters that make a full entry.
''' Required and ErrorMessage drive CTRL's checks. It is not a CommonControls.Textbox.
''' </summary>
Public Class FlexMaskEditBox
    Inherits System.Windows.Forms.MaskedTextBox

    Private mRequired As Boolean
    Private mErrorMessage As String = ""
    Private mMaxLength As Integer

    Public Property Required() As Boolean
        Get
            Return mRequired
        End Get
        Set(ByVal value As Boolean)
            mRequired = value
        End Set
    End Property

    Public Property ErrorMessage() As String
        Get
            Return mErrorMessage
        End Get
        Set(ByVal value As String)
            mErrorMessage = value
        End Set
    End Property

    Public Property MaskCharInclude() As Boolean
        Get
            Return TextMaskFormat = MaskFormat.IncludeLiterals
        End Get
        Set(ByVal value As Boolean)
            TextMaskFormat = If(value, MaskFormat.IncludeLiterals, MaskFormat.ExcludePromptAndLiterals)
        End Set
    End Property

    Public Shadows Property MaxLength() As Integer
        Get
            Return mMaxLength
        End Get
        Set(ByVal value As Integer)
            mMaxLength = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        MaskCharInclude = True
    End Sub
End Class
