' SKELETON (to be implemented): replacement for the MAPI ActiveX controls.
Namespace AxMSMAPI
    Public Class AxMAPISession
        Inherits System.Windows.Forms.Control
        Public Property OcxState As Object
        Public Property SessionID As Integer
        Public Sub SignOn()
        End Sub
        Public Sub SignOff()
        End Sub
    End Class
    Public Class AxMAPIMessages
        Inherits System.Windows.Forms.Control
        Public Property OcxState As Object
        Public Property SessionID As Integer
        Public Property RecipDisplayName As String
        Public Property MsgSubject As String
        Public Property MsgNoteText As String
        Public Property AttachmentPathName As String
        Public Sub Compose()
        End Sub
        Public Sub Send()
        End Sub
    End Class
End Namespace
