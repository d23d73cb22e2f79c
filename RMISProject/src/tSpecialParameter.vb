' Describes one parameter by number and name, with a deleted flag, and supplies its three values
' and their matching column names as parallel ArrayLists, plus a table name, for the data layer
' that stores it.
Imports Microsoft.VisualBasic
Imports System
Public Class tSpecialParameter
    Private C_ParaNum As Int32
    Private C_ParaName As String
    Private C_IsDeleted As Boolean


    ' Property for Para Num 
    Property Para_Num() As Int32
        Set(ByVal Value As Int32)
            C_ParaNum = Value
        End Set

        Get
            Return C_ParaNum
        End Get
    End Property

    ' Property for Para Name
    Property Para_Name() As String
        Set(ByVal Value As String)
            C_ParaName = Value
        End Set

        Get
            Return C_ParaName
        End Get
    End Property

    Property IsDeleted() As Boolean
        Set(ByVal Value As Boolean)
            C_IsDeleted = Value
        End Set

        Get
            Return C_IsDeleted
        End Get
    End Property

    ''' <summary>
    ''' Values go in the same order as ParaName: number, name, deleted flag.
    ''' </summary>
    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_ParaNum)
        SetArrayList.Add(C_ParaName)
        SetArrayList.Add(C_IsDeleted)
        Return SetArrayList
    End Function

    ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property

    ReadOnly Property FieldName() As ArrayList
        Get
            Return ParaName()
        End Get

    End Property

    'Sending Table Name
    ReadOnly Property TableName() As String
        Get
            Return "tSpecialParameter"
        End Get
    End Property
    ''' <summary>
    ''' The third column is is_deleted, not the property name IsDeleted, while the first two match
    ''' Para_Num and Para_Name; the value at the same index in ToArray is C_IsDeleted.
    ''' </summary>
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("Para_Num")
        ParaName.Add("Para_Name")
        ParaName.Add("is_deleted")
        Return ParaName
    End Function

End Class
