''' <summary>
''' Holds one logic-number row of eight columns: six integers, a description and a name. ToArray and
''' FieldName each return a new eight-entry list, and the two agree by index. TableName returns
''' "tROCIOLogicNumber", which is not the class name, so anything that builds statements from
''' TableName uses that table. Unset integers appear as 0 and unset strings as Nothing.
''' </summary>
Public Class tROCLogicNumber
#Region "Table fields properties"
    Private C_pk_LogicNumber As Integer
    Private C_logicnumber As Integer
    Private C_pointtype As Integer
    Private C_Description As String
    Private C_slotno As Integer
    Private C_srno As Integer
    Private C_RocTypeId As Integer
    ''' <summary>
    ''' Both Description and name are strings and stay separate entries, at indexes 3 and 7 of each
    ''' list.
    ''' </summary>
    Private C_name As String
#End Region

    ''--property
    Public Property pk_LogicNumber() As Integer
        Get
            Return C_pk_LogicNumber
        End Get
        Set(ByVal Value As Integer)
            C_pk_LogicNumber = Value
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

    Public Property pointtype() As Integer
        Get
            Return C_pointtype
        End Get
        Set(ByVal Value As Integer)
            C_pointtype = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return C_Description
        End Get
        Set(ByVal Value As String)
            C_Description = Value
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
    Public Property srno() As Integer
        Get
            Return C_srno
        End Get
        Set(ByVal Value As Integer)
            C_srno = Value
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

    Public Property name() As String
        Get
            Return C_name
        End Get
        Set(ByVal Value As String)
            C_name = Value
        End Set
    End Property
    '--array list for save and update
    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        Dim arlValue As New ArrayList
        ' The order is key, logicnumber, pointtype, Description, slotno, srno, RocTypeId, name.
        ' ParaName mirrors it.
        arlValue.Add(C_pk_LogicNumber)
        arlValue.Add(C_logicnumber)
        arlValue.Add(C_pointtype)
        arlValue.Add(C_Description)
        arlValue.Add(C_slotno)
        arlValue.Add(C_srno)
        arlValue.Add(C_RocTypeId)
        arlValue.Add(C_name)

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
            ' This string, not the class name, is the table that the names from FieldName belong
            ' to.
            Return "tROCIOLogicNumber"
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
        ' Each name sits at the same index as its value in SetArrayList. For example, "srno" is at
        ' 5 in both lists.
        Dim arlValue As New ArrayList
        arlValue.Add("pk_LogicNumber")
        arlValue.Add("logicnumber")
        arlValue.Add("pointtype")
        arlValue.Add("Description")
        arlValue.Add("slotno")
        arlValue.Add("srno")
        arlValue.Add("RocTypeId")
        arlValue.Add("name")
        Return arlValue
    End Function

End Class
