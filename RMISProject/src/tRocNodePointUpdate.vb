' Carries one update record for a point on a node, keyed by point type, logic number and serial
' number, together with the last value read and when it was refreshed. Values and column names
' leave the object as two parallel ArrayLists, ToArray and FieldName, whose indexes line up one to
' one. TableName gives the table they belong to. Both lists are rebuilt on each read, so callers
' get a snapshot of the fields at that moment.
Imports System.Data.OleDb
Public Class tRocNodePointUpdate
    Private C_pk_node_update_id As Int32
    Private c_fk_node_id As Int32
    Private C_pointtype As Int32
    Private C_logicnumber As Int32
    Private C_srno As Int32
    Private C_fk_Para_id As Int32
    Private C_lastvalue As Double
    Private C_lastrefreshon As DateTime

    Property pk_node_update_id() As Int32
        Set(ByVal Value As Int32)
            C_pk_node_update_id = Value
        End Set
        Get
            Return C_pk_node_update_id
        End Get
    End Property

    Property fk_node_id() As Int32
        Set(ByVal Value As Int32)
            c_fk_node_id = Value
        End Set
        Get
            Return c_fk_node_id
        End Get
    End Property

    Property pointtype() As Int32
        Set(ByVal Value As Int32)
            C_pointtype = Value
        End Set
        Get
            Return C_pointtype
        End Get
    End Property

    Property logicnumber() As Int32
        Set(ByVal Value As Int32)
            C_logicnumber = Value
        End Set
        Get
            Return C_logicnumber
        End Get
    End Property

    Property srno() As Int32
        Set(ByVal Value As Int32)
            C_srno = Value
        End Set
        Get
            Return C_srno
        End Get
    End Property

    Property fk_para_id() As Int32
        Set(ByVal value As Int32)
            C_fk_Para_id = value
        End Set
        Get
            Return C_fk_Para_id
        End Get
    End Property

    Property lastvalue() As Double
        Set(ByVal Value As Double)
            C_lastvalue = Value
        End Set
        Get
            Return C_lastvalue
        End Get
    End Property

    Property lastrefreshon() As DateTime
        Set(ByVal Value As DateTime)
            C_lastrefreshon = Value
        End Set
        Get
            Return C_lastrefreshon
        End Get
    End Property

    ''' <summary>
    ''' Eight entries in a fixed order; position i here must hold the same field as position i in
    ''' ParaName, or a value is paired with the wrong column.
    ''' </summary>
    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_pk_node_update_id)
        SetArrayList.Add(c_fk_node_id)
        SetArrayList.Add(C_pointtype)
        SetArrayList.Add(C_logicnumber)
        SetArrayList.Add(C_srno)
        SetArrayList.Add(C_fk_Para_id)
        SetArrayList.Add(C_lastvalue)
        ' An unset refresh time is added as the default DateTime value, not Nothing, because
        ' DateTime is a value type.
        SetArrayList.Add(C_lastrefreshon)
        Return SetArrayList

    End Function
    ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property

    ReadOnly Property TableName() As String
        Get
            Return "tRocNodePointUpdate"
        End Get
    End Property

    ReadOnly Property FieldName() As ArrayList
        Get
            Return ParaName()
        End Get
    End Property

    ''' <summary>
    ''' These names match the property names, including the lower-case fk_para_id, and are the same
    ''' eight in the same order as SetArrayList.
    ''' </summary>
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("pk_node_update_id")
        ParaName.Add("fk_node_id")
        ParaName.Add("pointtype")
        ParaName.Add("logicnumber")
        ParaName.Add("srno")
        ParaName.Add("fk_para_id")
        ParaName.Add("lastvalue")
        ParaName.Add("lastrefreshon")
        Return ParaName
    End Function
End Class
