''' <summary>
''' Holds one per-node point parameter row. It has five integers, a Double srno, the last value as a
''' string and a DateTime of the last update. ToArray gives the values and FieldName the names, both
''' as new eight-entry lists aligned by index. TableName returns "tROCNodePointPara". The list order
''' differs from the field declaration order, so the two list functions, not the declarations,
''' decide the positions.
''' </summary>
Public Class tROCNodePointPara
#Region "Table fields properties"
    Private C_pk_nodePointPara_id As Integer
    Private C_fk_node_id As Integer
    Private C_PointType As Integer
    ''' <summary>
    ''' Declared Double here, while the sibling classes hold srno as Integer. ToArray therefore
    ''' boxes a Double at index 4.
    ''' </summary>
    Private C_srno As Double
    Private C_logicNumber As Integer
    Private C_fk_Para_id As Integer

    Private C_last_val As String
    Private C_lastupdate As DateTime
#End Region

    ''--property
    Public Property pk_nodePointPara_id() As Integer
        Get
            Return C_pk_nodePointPara_id
        End Get
        Set(ByVal Value As Integer)
            C_pk_nodePointPara_id = Value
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

    Public Property PointType() As Integer
        Get
            Return C_PointType
        End Get
        Set(ByVal Value As Integer)
            C_PointType = Value
        End Set
    End Property

    Public Property srno() As Double
        Get
            Return C_srno
        End Get
        Set(ByVal Value As Double)
            C_srno = Value
        End Set
    End Property

    Public Property logicNumber() As Integer
        Get
            Return C_logicNumber
        End Get
        Set(ByVal Value As Integer)
            C_logicNumber = Value
        End Set
    End Property

    Public Property fk_Para_id() As Integer
        Get
            Return C_fk_Para_id
        End Get
        Set(ByVal Value As Integer)
            C_fk_Para_id = Value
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
        ' logicNumber is added before srno, which reverses their declaration order. This puts
        ' logicNumber at index 3 and srno at index 4.
        arlValue.Add(C_pk_nodePointPara_id)
        arlValue.Add(C_fk_node_id)
        arlValue.Add(C_PointType)
        arlValue.Add(C_logicNumber)
        arlValue.Add(C_srno)
        arlValue.Add(C_fk_Para_id)
        arlValue.Add(C_last_val)
        ' lastupdate goes last. An unset value appears as the DateTime default.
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
            Return "tROCNodePointPara"
        End Get
    End Property

    '-list of table field name
    Private Function ParaName() As ArrayList
        ' The names keep the same swapped order as SetArrayList: "logicnumber" at 3 and "srno" at
        ' 4. Reordering one function without the other would pair each value with the wrong
        ' column.
        Dim arlValue As New ArrayList
        arlValue.Add("pk_nodePointPara_id")
        arlValue.Add("fk_node_id")
        arlValue.Add("pointtype")
        arlValue.Add("logicnumber")
        arlValue.Add("srno")
        arlValue.Add("fk_Para_id")
        arlValue.Add("last_val")
        arlValue.Add("lastupdate")
        Return arlValue
    End Function
End Class
