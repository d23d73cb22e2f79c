' Replacement for the Word interop types the help handlers use (Microsoft.Office.Interop.Word): the
' documents opened are shown with the desktop's document viewer.
Namespace Microsoft.Office.Interop.Word
    Public Class DocumentClass
        Friend FullName As String
    End Class

    Public Class Documents
        Friend ReadOnly Opened As New List(Of DocumentClass)

        ''' <summary>Opens a document; a file that is not there fails as Word does, with a COMException.</summary>
        Public Function Open(ByVal FileName As Object) As DocumentClass
            Dim path As String = CStr(FileName)
            If IO.Path.DirectorySeparatorChar <> "\"c Then path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not IO.File.Exists(path) Then
                Throw New System.Runtime.InteropServices.COMException("The document could not be found: " & CStr(FileName))
            End If
            Dim doc As New DocumentClass
            doc.FullName = IO.Path.GetFullPath(path)
            Opened.Add(doc)
            Return doc
        End Function
    End Class

    Public Class ApplicationClass
        Public ReadOnly Property Documents As New Documents
        Private shown As Boolean

        ''' <summary>Making the application visible shows its open documents in the desktop's viewer.</summary>
        Public Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(ByVal value As Boolean)
                shown = value
                If Not value Then Exit Property
                For Each doc As DocumentClass In Documents.Opened
                    Show(doc.FullName)
                Next
            End Set
        End Property

        ''' <summary>Hands the file to xdg-open (or the shell on Windows); without a viewer nothing happens.</summary>
        Private Shared Sub Show(ByVal file As String)
            Try
                If IO.Path.DirectorySeparatorChar = "\"c Then
                    Process.Start(file)
                Else
                    Dim info As New ProcessStartInfo("xdg-open")
                    info.Arguments = """" & file & """"
                    info.UseShellExecute = False
                    Process.Start(info)
                End If
            Catch ex As System.ComponentModel.Win32Exception
                ' No viewer is installed on this desktop.
            End Try
        End Sub
    End Class
End Namespace
