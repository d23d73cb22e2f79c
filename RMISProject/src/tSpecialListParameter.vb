' Links a parameter number to a list number under its own Id, and exposes the three values and
' their column names as parallel ArrayLists for the data layer, with TableName naming the table.
Imports System
Public Class tSpecialListParameter

    Private C_Id As Int32
    Private C_ParaNum As Int32
    Private C_ListNum As Int32


    ' Property for Id 
    Property Id() As Int32
        Set(ByVal Value As Int32)
            C_Id = Value
        End Set

        Get
            Return C_Id
        End Get
    End Property

    ' Property for holding Listnum
    Property ListNum() As Int32
        Set(ByVal Value As Int32)
            C_ListNum = Value
        End Set

        Get
            Return C_ListNum
        End Get
    End Property

    ' Property for holding ParaNum
    Property ParaNum() As Int32
        Set(ByVal Value As Int32)
            C_ParaNum = Value
        End Set

        Get
            Return C_ParaNum
        End Get
    End Property

    ''' <summary>
    ''' The order here is Id, ParaNum, ListNum, which differs from the order in which the properties
    ''' are declared; ParaName follows this same order, so each value meets its own column.
    ''' </summary>
    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_Id)
        SetArrayList.Add(C_ParaNum)
        SetArrayList.Add(C_ListNum)
        Return SetArrayList
    End Function

    ''' <summary>
    ''' Returns a new list on each call, and the object keeps no reference to it.
    ''' </summary>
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
            Return "tSpecialListParameter"
        End Get
    End Property
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("Id")
        ParaName.Add("ParaNum")
        ParaName.Add("ListNum")
        Return ParaName
    End Function


End Class
