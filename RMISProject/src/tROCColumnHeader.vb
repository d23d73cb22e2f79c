''' <summary>
''' Holds one column-header row of five values: four integers and one string name. Plain properties
''' expose the fields. ToArray returns the current values and FieldName the matching column names,
''' both rebuilt as new lists on every read. TableName names the table. A name never assigned
''' appears as Nothing at index 1 of the value list.
''' </summary>
Public Class tROCColumnHeader
#Region "Table fields properties"
    ''' <summary>
    ''' ColumnID comes first in both lists. There is no pk_ prefix here, unlike several sibling
    ''' classes.
    ''' </summary>
    Private C_ColumnID As Integer
    Private C_ColumnName As String
    Private C_HistoryTypeID As Integer
    Private C_NodeID As Integer
    Private C_StreamNo As Integer
#End Region

    Public Property ColumnID() As Integer
        Get
            Return C_ColumnID
        End Get
        Set(ByVal Value As Integer)
            C_ColumnID = Value
        End Set
    End Property

    Public Property ColumnName() As String
        Get
            Return C_ColumnName
        End Get
        Set(ByVal Value As String)
            C_ColumnName = Value
        End Set
    End Property

    Public Property HistoryTypeID() As Integer
        Get
            Return C_HistoryTypeID
        End Get
        Set(ByVal Value As Integer)
            C_HistoryTypeID = Value
        End Set
    End Property

    Public Property NodeID() As Integer
        Get
            Return C_NodeID
        End Get
        Set(ByVal Value As Integer)
            C_NodeID = Value
        End Set
    End Property

    Public Property StreamNo() As Integer
        Get
            Return C_StreamNo
        End Get
        Set(ByVal Value As Integer)
            C_StreamNo = Value
        End Set
    End Property
#Region "Property for returning an arrayList of the class field"

    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        Dim arlValue As New ArrayList
        ' The order is ColumnID, ColumnName, HistoryTypeID, NodeID, StreamNo. Adding a column
        ' means adding it at the same index in ParaName.
        arlValue.Add(C_ColumnID)
        arlValue.Add(C_ColumnName)
        arlValue.Add(C_HistoryTypeID)
        arlValue.Add(C_NodeID)
        arlValue.Add(C_StreamNo)


        Return arlValue
    End Function

    Public ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property

#End Region

#Region "ReadOnly property to return an Array of the table fields"

    Public ReadOnly Property FieldName() As ArrayList
        Get
            Return ParaName()
        End Get
    End Property

    Public ReadOnly Property TableName As String
        Get
            Return "tROCColumnHeader"
        End Get
    End Property

    ''' <summary>
    ''' The names sit at the same indexes as the values in SetArrayList. For example, index 3 pairs
    ''' "NodeID" with the NodeID value.
    ''' </summary>
    Private Function ParaName() As ArrayList
        Dim arlValue As New ArrayList
        arlValue.Add("ColumnID")
        arlValue.Add("ColumnName")
        arlValue.Add("HistoryTypeID")
        arlValue.Add("NodeID")
        arlValue.Add("StreamNo")

        Return arlValue
    End Function
#End Region

End Class
