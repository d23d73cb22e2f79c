''' <summary>
''' Keeps a saved prefix from being edited: while Saved is True and OldText is set, the TextChanged
''' handler reverts any change that does not extend OldText.
''' </summary>
Public Class AppendTextBox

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

#Region "Append Text"
    Dim v_OldText As String
    Dim v_Saved As Boolean

#Region "Properties"
    Public Property OldText() As String
        Get
            Return v_OldText
        End Get
        Set(ByVal Value As String)
            v_OldText = Value
        End Set
    End Property

    Public Property Saved() As Boolean
        Get
            Return v_Saved
        End Get
        Set(ByVal Value As Boolean)
            v_Saved = Value
        End Set
    End Property
#End Region

    Private Sub AppendTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        If Saved = True Then
            If Not IsNothing(OldText) Then
                ' Reverts unless Text is strictly longer than OldText and begins with it, since
                ' InStr returns 1 only for a match at the start; with OldText "abc", "abcd" stays
                ' while "abc" or "xabc" are put back to "abc".
                If Text.Length <= OldText.Length Or InStr(Text, OldText) <> 1 Then
                    Text = OldText
                End If
            End If
        End If
    End Sub
#End Region
End Class
