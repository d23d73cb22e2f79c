Imports System.Windows.Forms

''' <summary>
''' Base dialog form. Its fixed tool-window border, size and centring come from the designer file.
''' </summary>
Public Class Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
