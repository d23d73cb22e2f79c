' Adds two shared string arrays to the main form, each holding indices 0 through 200.
Imports System.Data.SqlClient
Imports System.Management

Partial Public Class frmusBSAPMain
    Inherits System.Windows.Forms.Form

    Public Shared para_val(200) As String
    Public Shared temp_arr(200) As String

#Region "Designer"

#End Region

End Class
