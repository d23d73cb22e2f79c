' Represents one named list with its number, an enabled flag and a refresh time. It hands its
' fields to a table-based data layer as a value list from ToArray, paired index for index with a
' name list from FieldName, under the table named by TableName. Each read of ToArray or FieldName
' builds a new ArrayList from the current fields.
Imports System
Public Class tSpecialList

    Private C_pk_list As Int32
    Private C_ListNum As Int32
    Private C_ListName As String
    Private C_Enable As Boolean
    Private C_LastRefreshOn As DateTime

    ' Property for holding Pk_list
    Property Pk_list() As Int32
        Set(ByVal Value As Int32)
            C_pk_list = Value
        End Set

        Get
            Return C_pk_list
        End Get
    End Property

    ' Property for holding ListNum
    Property ListNum() As Int32
        Set(ByVal Value As Int32)
            C_ListNum = Value
        End Set

        Get
            Return C_ListNum
        End Get
    End Property

    ' Property for holding ListName
    Property ListName() As String
        Set(ByVal Value As String)
            C_ListName = Value
        End Set

        Get
            Return C_ListName
        End Get
    End Property


    'property for IsEnable
    Property IsEnable() As Boolean
        Set(ByVal Value As Boolean)
            C_Enable = Value
        End Set

        Get
            Return C_Enable
        End Get
    End Property

    ' Property for LastRefreshOn
    Property LastRefreshOn() As DateTime
        Set(ByVal Value As DateTime)
            C_LastRefreshOn = Value
        End Set

        Get
            Return C_LastRefreshOn
        End Get
    End Property

    ''' <summary>
    ''' ListName is added as it stands, so an unassigned name goes in as Nothing, while unset
    ''' numbers give 0 and the unset flag gives False.
    ''' </summary>
    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_pk_list)
        SetArrayList.Add(C_ListNum)
        SetArrayList.Add(C_ListName)
        SetArrayList.Add(C_Enable)
        SetArrayList.Add(C_LastRefreshOn)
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
            Return "tSpecialList"
        End Get
    End Property
    ''' <summary>
    ''' The column for C_Enable is IsEnable, the property name, and it must stay fifth to match
    ''' SetArrayList.
    ''' </summary>
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("pk_list")
        ParaName.Add("ListNum")
        ParaName.Add("ListName")
        ParaName.Add("IsEnable")
        ParaName.Add("LastRefreshOn")
        Return ParaName
    End Function

End Class
