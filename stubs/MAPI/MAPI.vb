' Replacement for the MAPI ActiveX controls (AxMSMAPI): the members the program calls, sending the
' message with System.Net.Mail to the SMTP server or pickup folder that the program's config names.
Namespace AxMSMAPI
    ''' <summary>
    ''' A mail session. SignOn reads the program's appSettings: MailSmtpHost (host or host:port of
    ''' an SMTP server) or, when that is empty, MailPickupFolder (default: the folder "Mail" beside
    ''' the program), where each message is written as a file; MailFrom gives the sender address.
    ''' </summary>
    Public Class AxMAPISession
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private Shared ReadOnly sessions As New Dictionary(Of Integer, System.Net.Mail.SmtpClient)
        Private Shared lastId As Integer

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public Property SessionID As Integer

        Public Sub SignOn()
            Dim client As New System.Net.Mail.SmtpClient
            Dim host As String = Configuration.ConfigurationManager.AppSettings("MailSmtpHost")
            If String.IsNullOrEmpty(host) Then
                Dim folder As String = Configuration.ConfigurationManager.AppSettings("MailPickupFolder")
                If String.IsNullOrEmpty(folder) Then folder = IO.Path.Combine(Application.StartupPath, "Mail")
                IO.Directory.CreateDirectory(folder)
                client.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.SpecifiedPickupDirectory
                client.PickupDirectoryLocation = IO.Path.GetFullPath(folder)
            Else
                Dim parts() As String = host.Split(":"c)
                client.Host = parts(0)
                If parts.Length > 1 Then client.Port = CInt(parts(1))
            End If
            SyncLock sessions
                lastId += 1
                sessions(lastId) = client
                SessionID = lastId
            End SyncLock
        End Sub

        Public Sub SignOff()
            SyncLock sessions
                sessions.Remove(SessionID)
            End SyncLock
            SessionID = 0
        End Sub

        Friend Shared Function Client(ByVal id As Integer) As System.Net.Mail.SmtpClient
            SyncLock sessions
                If Not sessions.ContainsKey(id) Then Throw New InvalidOperationException("The mail session is not signed on.")
                Return sessions(id)
            End SyncLock
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' The message being composed in a session. The recipient address is the appSetting MailTo
    ''' when set, else RecipDisplayName itself; RecipDisplayName is the recipient's shown name.
    ''' </summary>
    Public Class AxMAPIMessages
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public Property SessionID As Integer
        Public Property RecipDisplayName As String = ""
        Public Property MsgSubject As String = ""
        Public Property MsgNoteText As String = ""
        Public Property AttachmentPathName As String = ""

        ''' <summary>Starts a new, empty message.</summary>
        Public Sub Compose()
            RecipDisplayName = "" : MsgSubject = "" : MsgNoteText = "" : AttachmentPathName = ""
        End Sub

        Public Sub Send()
            Dim client As System.Net.Mail.SmtpClient = AxMAPISession.Client(SessionID)
            Dim sender As String = Configuration.ConfigurationManager.AppSettings("MailFrom")
            If String.IsNullOrEmpty(sender) Then sender = Environment.UserName & "@" & Environment.MachineName
            Dim address As String = Configuration.ConfigurationManager.AppSettings("MailTo")
            If String.IsNullOrEmpty(address) Then address = RecipDisplayName
            Using message As New System.Net.Mail.MailMessage
                message.From = New System.Net.Mail.MailAddress(sender)
                message.To.Add(New System.Net.Mail.MailAddress(address, RecipDisplayName))
                message.Subject = MsgSubject
                message.Body = MsgNoteText
                If AttachmentPathName <> "" Then message.Attachments.Add(New System.Net.Mail.Attachment(AttachmentPathName))
                client.Send(message)
            End Using
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
