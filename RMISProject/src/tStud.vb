' Holds a row of four fields (a key, a number, a name and a total) and passes them to the data
' layer as a value list and a column-name list that line up index for index, under the table named
' by TableName.
Imports System
Public Class tStud

    Private C_pk As Int32
    Private C_no As Int32
    Private C_name As String
    Private C_total As Int32

    ' Property for holding pk
    Property pk() As Int32
        Set(ByVal Value As Int32)
            C_pk = Value
        End Set

        Get
            Return C_pk
        End Get
    End Property

    ' Property for holding no1
    Property no1() As Int32
        Set(ByVal Value As Int32)
            C_no = Value
        End Set

        Get
            Return C_no
        End Get
    End Property

    ' Property for holding name1
    Property name1() As String
        Set(ByVal Value As String)
            C_name = Value
        End Set

        Get
            Return C_name
        End Get
    End Property

    Property total() As Int32
        Set(ByVal value As Int32)
            C_total = value
        End Set
        Get
            Return C_total
        End Get
    End Property


    ''' <summary>
    ''' The name is placed before the number here, unlike the field declarations, and ParaName lists
    ''' name1 before no1 to match, so both lists read key, name, number, total.
    ''' </summary>
    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_pk)
        SetArrayList.Add(C_name)
        SetArrayList.Add(C_no)
        SetArrayList.Add(C_total)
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
            ' The table is stud, not the class name.
            Return "stud"
        End Get
    End Property
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("pk")
        ParaName.Add("name1")
        ParaName.Add("no1")
        ParaName.Add("total")
        Return ParaName
    End Function

End Class
