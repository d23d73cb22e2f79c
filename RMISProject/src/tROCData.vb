''' <summary>
''' Holds one data row: four integer identifiers and one Double reading. ToArray gives the values
''' and FieldName gives the names, both as new five-entry lists in the same order on every read.
''' TableName names the table. The reading is reached through the property Value1, and the name list
''' uses that spelling as well.
''' </summary>
Public Class tROCData
#Region "Table fields properties"
    Private C_DataID As Integer
    Private C_ColumnID As Integer
    Private C_TimeStampID As Integer
    Private C_HistoryTypeID As Integer
    ''' <summary>
    ''' Backs the Value1 property. An unset reading appears as 0.0 in ToArray.
    ''' </summary>
    Private C_Value As Double
#End Region

    Public Property ColumnID() As Integer
        Get
            Return C_ColumnID
        End Get
        Set(ByVal Value As Integer)
            C_ColumnID = Value
        End Set
    End Property

    Public Property DataID() As Integer
        Get
            Return C_DataID
        End Get
        Set(ByVal Value As Integer)
            C_DataID = Value
        End Set
    End Property

    Public Property TimeStampID() As Integer
        Get
            Return C_TimeStampID
        End Get
        Set(ByVal Value As Integer)
            C_TimeStampID = Value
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

    ''' <summary>
    ''' Named Value1, so its setter parameter, Value, does not clash with the property name.
    ''' </summary>
    Public Property Value1() As Double
        Get
            Return C_Value
        End Get
        Set(ByVal Value As Double)
            C_Value = Value
        End Set
    End Property
#Region "Property for returning an arrayList of the class field"

    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        Dim arlValue As New ArrayList
        ' DataID goes first even though the ColumnID property is declared first. List order comes
        ' from this function, not from the order of the declarations.
        arlValue.Add(C_DataID)
        arlValue.Add(C_ColumnID)
        arlValue.Add(C_TimeStampID)
        arlValue.Add(C_HistoryTypeID)
        arlValue.Add(C_Value)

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
            Return "tROCData"
        End Get
    End Property

    ''' <summary>
    ''' The names follow SetArrayList index by index, from "DataID" at 0 to "Value1" at 4.
    ''' </summary>
    Private Function ParaName() As ArrayList
        Dim arlValue As New ArrayList
        arlValue.Add("DataID")
        arlValue.Add("ColumnID")
        arlValue.Add("TimeStampID")
        arlValue.Add("HistoryTypeID")
        arlValue.Add("Value1")
        Return arlValue
    End Function
#End Region
End Class
