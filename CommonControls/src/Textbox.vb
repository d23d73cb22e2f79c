Imports System.Windows.Forms
Imports System.Drawing
Imports system.Text.RegularExpressions

''' <summary>
''' TextBox subclass that keeps a validation pattern, an optional status bar panel and two lookup
''' tables with their field names. In this class only the focus handler acts on its own; every other
''' member just stores a value.
''' </summary>
Public Class Textbox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private s As System.Windows.Forms.StatusBarPanel

    Private str_statustext As String

    Private req As Boolean

    ''' <summary>
    ''' Both tables start as empty instances, so the getters return Nothing only after a caller
    ''' assigns Nothing.
    ''' </summary>
    Dim dt_Billing As DataTable = New DataTable
    Dim dt_Billing1 As DataTable = New DataTable
    Dim str_field As String
    Dim str_field1 As String

    Dim hasfocus As Boolean = True
    ''' <summary>
    ''' BillingUse and ProperValue start True and are only stored here.
    ''' </summary>
    Dim bool_billinguse As Boolean = True
    Dim bool_propervalue As Boolean = True
    Dim Bool_DisableSpecialChar As Boolean = False
    Dim i_bln_Alpha As Boolean

#Region "Property Statement"

    ' Status Text as variable
    Public Property StatText() As String
        Get
            StatText = str_statustext
        End Get
        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property

    Public Property Required() As Boolean
        Get
            Required = req
        End Get
        Set(ByVal Value As Boolean)
            req = Value
        End Set
    End Property

    Public Property DisableSpecialCharacter() As Boolean
        Get
            Return Bool_DisableSpecialChar
        End Get
        Set(ByVal Value As Boolean)
            Bool_DisableSpecialChar = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays empty, with mValidationExpression Nothing, until ValidationExpression is set, so
    ''' IsValid is True until then.
    ''' </summary>
    Protected validationPattern As String = ""

    ' The error message to show when the control is invalid.
    Protected mErrorMessage As String

    ' Compiled ValidationExpression used to validate the present text.
    Protected mValidationExpression As Regex

    ' The color of the lable if text isn't valid.
    Protected mErrorColor As Color = Color.Red


    Public Property ErrorMessage() As String
        Get
            Return mErrorMessage
        End Get
        Set(ByVal Value As String)
            mErrorMessage = Value
        End Set
    End Property

    ReadOnly Property IsValid() As Boolean
        Get
            ' Tests the trimmed, LF-normalised Text. IsMatch succeeds on a match anywhere, so the
            ' pattern needs ^ and $ to check the whole entry.
            Return ((mValidationExpression Is Nothing) OrElse (mValidationExpression.IsMatch(Text)))
        End Get
    End Property

    ' Get/set the regex pattern to match for a valid entry.
    Public Property ValidationExpression() As String
        Get
            Return validationPattern
        End Get
        Set(ByVal Value As String)
            ' The Regex is built before the pattern is stored, so a bad pattern throws and both
            ' fields keep their old values.
            mValidationExpression = New Regex(Value)
            validationPattern = Value
        End Set
    End Property

    'status bar panel object
    Public Property StatBar() As System.Windows.Forms.StatusBarPanel
        Get
            StatBar = s
        End Get
        Set(ByVal Value As System.Windows.Forms.StatusBarPanel)
            s = Value
        End Set
    End Property

    'data table to store the values
    Public Property BillingTable() As DataTable
        Get
            BillingTable = dt_Billing
        End Get
        Set(ByVal Value As DataTable)
            dt_Billing = Value
        End Set
    End Property

    'data table to store the values1
    Public Property BillingTable1() As DataTable
        Get
            BillingTable1 = dt_Billing1
        End Get
        Set(ByVal Value As DataTable)
            dt_Billing1 = Value
        End Set
    End Property

    'check if the criteria is satisfied
    Public Property BillingUse() As Boolean
        Get
            BillingUse = bool_billinguse
        End Get
        Set(ByVal Value As Boolean)
            bool_billinguse = Value
        End Set
    End Property

    'check if the criteria is satisfied
    Public Property ProperValue() As Boolean
        Get
            ProperValue = bool_propervalue
        End Get
        Set(ByVal Value As Boolean)
            bool_propervalue = Value
        End Set
    End Property

    'stored field in datatable
    Public Property CheckField() As String
        Get
            CheckField = str_field
        End Get
        Set(ByVal Value As String)
            str_field = Value
        End Set
    End Property

    'stored field in datatable1
    Public Property CheckField1() As String
        Get
            CheckField1 = str_field1
        End Get
        Set(ByVal Value As String)
            str_field1 = Value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            ' Trims and turns CRLF into LF, so "  a" & vbCrLf & "b " reads back as "a" & vbLf &
            ' "b". Replace returns Nothing for empty input, and the IIf turns that into "".
            Dim str_text As String = Replace(Trim(MyBase.Text), Chr(13) & Chr(10), Chr(10))
            Return IIf(IsNothing(str_text), "", str_text)
        End Get
        Set(ByVal Value As String)
            ' Turns LF back into CRLF so line breaks show in the control. Leading and trailing
            ' whitespace is dropped.
            MyBase.Text = Replace(Replace(Trim(Value), Chr(13) & Chr(10), Chr(10)), Chr(10), Chr(13) & Chr(10))
        End Set
    End Property

    'alpha numeric characters
    Public Property Alpha() As Boolean
        Get
            Alpha = i_bln_Alpha
        End Get
        Set(ByVal Value As Boolean)
            i_bln_Alpha = Value
        End Set
    End Property

#End Region

    Private Sub Textbox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Try

            ' Selecting all on focus lets typing replace the whole value.
            SelectAll()

        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
