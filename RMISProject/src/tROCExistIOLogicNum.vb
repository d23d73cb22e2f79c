''' <summary>
''' Holds one I/O row of eight columns: six integers and two strings. Each is exposed through a
''' plain property. ToArray returns the values and FieldName the column names, both rebuilt as new
''' eight-entry lists on every read and aligned by index. TableName returns "tROCExistIOLogicNum".
''' Unset integers appear as 0 and unset strings as Nothing.
''' </summary>
Public Class tROCExistIOLogicNum
#Region "Table fields properties"
    Private C_pk_IO As Integer
    Private C_fk_node_id As Integer
    Private C_pointtype As Integer
    ''' <summary>
    ''' A string field, unlike the integer pointtype next to it. Both are kept side by side in the
    ''' lists, at indexes 2 and 3.
    ''' </summary>
    Private C_type As String
    Private C_logicnumber As Integer
    Private C_slotno As Integer
    Private C_RocTypeId As Integer
    Private C_IOname As String

#End Region

    ''--property
    Public Property pk_IO() As Integer
        Get
            Return C_pk_IO
        End Get
        Set(ByVal Value As Integer)
            C_pk_IO = Value
        End Set
    End Property

    Public Property fk_node_id() As Integer
        Get
            Return C_fk_node_id
        End Get
        Set(ByVal Value As Integer)
            C_fk_node_id = Value
        End Set
    End Property

    Public Property pointtype() As Integer
        Get
            Return C_pointtype
        End Get
        Set(ByVal Value As Integer)
            C_pointtype = Value
        End Set
    End Property

    ''' <summary>
    ''' The brackets let the keyword Type serve as the property name. The column list spells it as a
    ''' plain "type".
    ''' </summary>
    Public Property [type]() As String
        Get
            Return C_type
        End Get
        Set(ByVal Value As String)
            C_type = Value
        End Set
    End Property

    Public Property logicnumber() As Integer
        Get
            Return C_logicnumber
        End Get
        Set(ByVal Value As Integer)
            C_logicnumber = Value
        End Set
    End Property

    Public Property slotno() As Integer
        Get
            Return C_slotno
        End Get
        Set(ByVal Value As Integer)
            C_slotno = Value
        End Set
    End Property

    Public Property RocTypeId() As Integer
        Get
            Return C_RocTypeId
        End Get
        Set(ByVal Value As Integer)
            C_RocTypeId = Value
        End Set
    End Property

    Public Property IOname() As String
        Get
            Return C_IOname
        End Get
        Set(ByVal Value As String)
            C_IOname = Value
        End Set
    End Property

    '--array list for save and update
    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        Dim arlValue As New ArrayList
        ' The order is key, node reference, pointtype, type, logicnumber, slotno, RocTypeId,
        ' IOname. ParaName must keep exactly this sequence.
        arlValue.Add(C_pk_IO)
        arlValue.Add(C_fk_node_id)
        arlValue.Add(C_pointtype)
        arlValue.Add(C_type)
        arlValue.Add(C_logicnumber)
        arlValue.Add(C_slotno)
        arlValue.Add(C_RocTypeId)
        arlValue.Add(C_IOname)

        Return arlValue
    End Function

    Public ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property


    '--table name
    Public ReadOnly Property TableName() As String
        Get
            Return "tROCExistIOLogicNum"
        End Get
    End Property

    '-field name
    Public ReadOnly Property FieldName() As ArrayList
        Get
            Return ParaName()
        End Get
    End Property

    '-list of table field name
    Private Function ParaName() As ArrayList
        ' Every call returns a new list, so callers may change it without affecting later reads.
        Dim arlValue As New ArrayList
        arlValue.Add("pk_IO")
        arlValue.Add("fk_node_id")
        arlValue.Add("pointtype")
        arlValue.Add("type")
        arlValue.Add("logicnumber")
        arlValue.Add("slotno")
        arlValue.Add("RocTypeId")
        arlValue.Add("IOname")
        Return arlValue
    End Function

End Class
