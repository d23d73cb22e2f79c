''' <summary>
''' Holds one timestamp row for a node's stream and history type, exposing its five fields both as
''' properties and as two parallel lists for a table-driven data layer. ToArray gives the values and
''' FieldName gives the column names, matched index for index, and TableName names the target table.
''' Both lists are built fresh on every read, so changing a returned list leaves the object
''' untouched. A new field must be added to both builders at the same position, or its value lands
''' under the wrong column.
''' </summary>
Public Class tROCTimeStamp

    Private C_TimeStampID As Integer
    Private C_Time As Date
    Private C_HistoryTypeID As Integer
    Private C_NodeID As Integer
    Private C_StreamNo As Integer


    'Property for holding TimeStampID
    Property TimeStampID() As Integer
        Set(ByVal Value As Integer)
            C_TimeStampID = Value
        End Set

        Get
            Return C_TimeStampID
        End Get
    End Property

    'Property for storing Time
    Property Time1() As Date
        Set(ByVal Value As Date)
            C_Time = Value
        End Set

        Get
            Return C_Time
        End Get
    End Property

    'Property for holding HistoryTypeID
    Property HistoryTypeID() As Integer
        Set(ByVal Value As Integer)
            C_HistoryTypeID = Value
        End Set

        Get
            Return C_HistoryTypeID
        End Get
    End Property

    'Property for holding NodeId
    Property NodeID() As Integer
        Set(ByVal Value As Integer)
            C_NodeID = Value
        End Set

        Get
            Return C_NodeID
        End Get
    End Property

    'Property for holding SreamNo
    Property StreamNo() As Integer
        Set(ByVal Value As Integer)
            C_StreamNo = Value
        End Set

        Get
            Return C_StreamNo
        End Get
    End Property

    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_TimeStampID)
        SetArrayList.Add(C_Time)
        SetArrayList.Add(C_HistoryTypeID)
        SetArrayList.Add(C_NodeID)
        SetArrayList.Add(C_StreamNo)
        Return SetArrayList
    End Function

    ''' <summary>
    ''' A value-type field is boxed into the list, so a Date that was never set comes out as the
    ''' default Date value rather than Nothing.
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
            Return "tROCTimeStamp"
        End Get
    End Property
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("TimeStampID")
        ParaName.Add("Time1")
        ParaName.Add("HistoryTypeID")
        ParaName.Add("NodeID")
        ParaName.Add("StreamNo")
        Return ParaName
    End Function

End Class
