''' <summary>
''' A standard button preset with bold Tahoma, a hand cursor and a 64x24 size.
''' </summary>
Public Class Button

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
