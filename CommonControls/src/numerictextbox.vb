Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Resources
Imports System.Drawing.Design
Public Class NumericTextBox
    Inherits Textbox

    Private components As System.ComponentModel.IContainer
    Private shiftbool As Boolean = False
    Dim multipledecimal() As String

    Dim i_int_PrecisionLength As Integer
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        'Required for Windows.Forms Class Composition Designer support
        Me.New()
        Container.Add(Me)

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        MyBase.ValidationExpression = ""
    End Sub
    Public Property PrecisionLength() As Integer
        Get
            PrecisionLength = i_int_PrecisionLength
        End Get
        Set(ByVal Value As Integer)
            i_int_PrecisionLength = Value
        End Set
    End Property
    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        MyBase.Text = MyBase.Text.Trim()
        'General Text (alphabetic and special character) are not accessible
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) _
           Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 45 Then


            'Case that single decimal is not desired to be entered
            If Asc(e.KeyChar) = 46 Then
                If InStr(Trim(MyBase.Text), ".") <= 0 Then
                    e.Handled = False

                Else
                    e.Handled = True

                End If
                'Case of entering the negative values
            ElseIf Asc(e.KeyChar) = 45 Then

                If InStr(Trim(MyBase.Text), "-") <= 0 Then

                    e.Handled = False
                Else
                    e.Handled = True
                End If
            Else
                If InStr(Me.Text, ".") > 0 Then
                    If Not Asc(e.KeyChar) = 8 Then
                        If Mid(Me.Text, InStr(1, Me.Text, ".") + 1).Length = Me.i_int_PrecisionLength _
                           AndAlso Me.SelectionLength = 0 AndAlso Me.SelectionStart >= InStr(1, Me.Text, ".") Then
                            e.Handled = True
                        Else
                            e.Handled = False
                        End If
                    Else
                        e.Handled = False
                    End If

                Else
                    e.Handled = False
                End If

            End If

        Else
            e.Handled = True
        End If
    End Sub


End Class
