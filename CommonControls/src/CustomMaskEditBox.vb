''' <summary>
''' Inherits CommonControls.Textbox. The container constructor adds the control to that container
''' for designer support.
''' </summary>
Public Class CustomMaskEditBox

    Dim d(3) As String

    Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)

    End Sub

End Class
