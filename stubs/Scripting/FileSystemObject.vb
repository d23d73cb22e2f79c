' Replacement for the Scripting.FileSystemObject COM class: the members common.Write_Log and frmLogin
' call, on plain files written in the ANSI code page.
Namespace Scripting
    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return File.Exists(FileSpec)
        End Function

        ''' <summary>IOMode 2 writes anew, 8 appends; Create makes a missing file.</summary>
        Public Function OpenTextFile(ByVal FileName As String, Optional ByVal IOMode As Integer = 1, Optional ByVal Create As Boolean = False) As TextStream
            ' IOMode 1 (ForReading), the default, throws NotSupportedException in this stub,
            ' unlike Scripting.FileSystemObject, which opens the file for reading.
            If IOMode <> 2 AndAlso IOMode <> 8 Then Throw New NotSupportedException("IOMode " & IOMode)
            If Not Create AndAlso Not File.Exists(FileName) Then Throw New FileNotFoundException("File not found", FileName)
            Return New TextStream(New FileStream(FileName, If(IOMode = 8, FileMode.Append, FileMode.Create)))
        End Function

        Public Function CreateTextFile(ByVal FileName As String, Optional ByVal Overwrite As Boolean = True) As TextStream
            Return New TextStream(New FileStream(FileName, If(Overwrite, FileMode.Create, FileMode.CreateNew)))
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly writer As StreamWriter

        Friend Sub New(ByVal file As FileStream)
            writer = New StreamWriter(file, Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage))
            writer.NewLine = vbCrLf
        End Sub

        Public Sub WriteLine(Optional ByVal Text As String = "")
            writer.WriteLine(Text)
        End Sub

        Public Sub Close()
            writer.Close()
        End Sub
    End Class
End Namespace
