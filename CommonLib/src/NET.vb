Imports System.Net

Public Class NET

    ''' <summary>
    ''' Resolves this machine's own host name and returns its first address as text, or an empty
    ''' string when nothing resolves or the lookup throws.
    ''' </summary>
    Public Shared Function GetLocalIPAddress() As String
        Dim objIPAddress As IPAddress
        Try
            Dim localHostName As String = Dns.GetHostName()
            Dim iphe As IPHostEntry = Dns.GetHostEntry(localHostName)

            'Return the first IP Address
            If iphe.AddressList.Length > 0 Then
                ' The resolver decides the order of AddressList, so index 0 may be either an IPv4
                ' or an IPv6 address.
                objIPAddress = iphe.AddressList(0)
                Return objIPAddress.ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
        Return ""
    End Function
End Class
