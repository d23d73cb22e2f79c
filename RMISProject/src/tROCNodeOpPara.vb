''' <summary>
''' Holds one per-node parameter row. It has five integer identifiers, the last value as a string
''' and a DateTime of the last update. ToArray gives the values and FieldName the names, both as new
''' seven-entry lists in matching order on each read. TableName returns "tROCNodeOpPara".
''' </summary>
Public Class tROCNodeOpPara
#Region "Table fields properties"
    Private C_pk_nodeOpPara_id As Integer
    Private C_fk_node_id As Integer
    Private C_opcode As Integer
    Private C_srno As Integer
    Private C_fk_opPara_id As Integer

    ''' <summary>
    ''' The last value is kept as a string whatever its kind. No parsing or conversion happens in
    ''' this class.
    ''' </summary>
    Private C_last_val As String
    ''' <summary>
    ''' If it is never set, this keeps the DateTime default of midnight on 1 January of year 1, and
    ''' ToArray returns that value.
    ''' </summary>
    Private C_lastupdate As DateTime
#End Region

    ''--property
    Public Property pk_nodeOpPara_id() As Integer
        Get
            Return C_pk_nodeOpPara_id
        End Get
        Set(ByVal Value As Integer)
            C_pk_nodeOpPara_id = Value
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

    Public Property opcode() As Integer
        Get
            Return C_opcode
        End Get
        Set(ByVal Value As Integer)
            C_opcode = Value
        End Set
    End Property

    Public Property srno() As Integer
        Get
            Return C_srno
        End Get
        Set(ByVal Value As Integer)
            C_srno = Value
        End Set
    End Property

    Public Property fk_opPara_id() As Integer
        Get
            Return C_fk_opPara_id
        End Get
        Set(ByVal Value As Integer)
            C_fk_opPara_id = Value
        End Set
    End Property


    Public Property last_val() As String
        Get
            Return C_last_val
        End Get
        Set(ByVal Value As String)
            C_last_val = Value
        End Set
    End Property

    Public Property lastupdate() As DateTime
        Get
            Return C_lastupdate
        End Get
        Set(ByVal Value As DateTime)
            C_lastupdate = Value
        End Set
    End Property


    '--array list for save and update
    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        Dim arlValue As New ArrayList
        ' The integer columns come first, then last_val at index 5 and lastupdate at index 6.
        ' ParaName follows the same sequence.
        arlValue.Add(C_pk_nodeOpPara_id)
        arlValue.Add(C_fk_node_id)
        arlValue.Add(C_opcode)
        arlValue.Add(C_srno)
        arlValue.Add(C_fk_opPara_id)
        arlValue.Add(C_last_val)
        arlValue.Add(C_lastupdate)


        Return arlValue
    End Function

    Public ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property


    '-field name
    Public ReadOnly Property FieldName() As ArrayList
        Get
            Return ParaName()
        End Get
    End Property

    '--table name
    Public ReadOnly Property TableName() As String
        Get
            Return "tROCNodeOpPara"
        End Get
    End Property


    '-list of table field name
    Private Function ParaName() As ArrayList
        ' Each call builds a new list. The names line up one to one with the values from
        ' SetArrayList.
        Dim arlValue As New ArrayList
        arlValue.Add("pk_nodeOpPara_id")
        arlValue.Add("fk_node_id")
        arlValue.Add("opcode")
        arlValue.Add("srno")
        arlValue.Add("fk_opPara_id")
        arlValue.Add("last_val")
        arlValue.Add("lastupdate")
        Return arlValue
    End Function

End Class
