''' <summary>
''' Record for one tNode row holding a node's connection settings. ToArray and FieldName each give
''' thirty entries, and each value is saved to the column named at the same index.
''' </summary>
Public Class tNode
#Region "Table fields properties"
    ''' <summary>
    ''' Position 0 in ToArray, paired with "pk_node_id" at position 0 of FieldName. The list pair
    ''' carries it like every other value, so nothing in this class marks it apart from the other
    ''' twenty-nine.
    ''' </summary>
    Private C_pk_node_id As Integer
    Private C_node_name As String
    Private C_protocol As String
    Private C_fk_make_id As Integer
    Private C_fk_product_id As Integer
    ''' <summary>
    ''' comm_no, commsettings and commtype are held as free text. Nothing here parses or checks
    ''' them, so any string, empty or Nothing, goes into ToArray as given.
    ''' </summary>
    Private C_comm_no As String
    Private C_commsettings As String
    Private C_commtype As String
    ''' <summary>
    ''' The four address and group fields below are Integers defaulting to 0. An address never set
    ''' and an address set to 0 give the same value in ToArray.
    ''' </summary>
    Private C_slaveaddress As Integer
    Private C_device_address As Integer
    Private C_device_group As Integer
    Private C_source_address As Integer
    Private C_source_group As Integer
    ''' <summary>
    ''' Serial settings are Strings, not numbers, so a baud rate or stop-bit count is stored exactly
    ''' as its text and never range-checked here.
    ''' </summary>
    Private C_baudrate As String
    Private C_parity As String
    Private C_databits As String
    Private C_stopbits As String
    Private C_phoneno As String
    Private C_initstring As String
    Private C_hangupstring1 As String
    Private C_hangupstring2 As String
    ''' <summary>
    ''' Nothing ties this count to how many of stream1 to stream4 are filled. A count of 2 with all
    ''' four streams set is saved as given.
    ''' </summary>
    Private C_no_of_stream As Integer
    Private C_stream1 As String
    Private C_stream2 As String
    Private C_stream3 As String
    Private C_stream4 As String
    ''' <summary>
    ''' delaytime is the only Double field, so it is the one value in ToArray that can carry a
    ''' fraction.
    ''' </summary>
    Private C_delaytime As Double
    Private C_no_of_retries As Integer
    Private C_timeout As Integer

    ''' <summary>
    ''' Us is added last in ToArray and pairs with the column IsUs.
    ''' </summary>
    Private C_Us As Boolean


#End Region

    ''--property
    Public Property pk_node_id() As Integer
        Get
            Return C_pk_node_id
        End Get
        Set(ByVal Value As Integer)
            C_pk_node_id = Value
        End Set
    End Property

    Public Property node_name() As String
        Get
            Return C_node_name
        End Get
        Set(ByVal Value As String)
            C_node_name = Value
        End Set
    End Property

    Public Property protocol() As String
        Get
            Return C_protocol
        End Get
        Set(ByVal Value As String)
            C_protocol = Value
        End Set
    End Property

    Public Property fk_make_id() As Integer
        Get
            Return C_fk_make_id
        End Get
        Set(ByVal Value As Integer)
            C_fk_make_id = Value
        End Set
    End Property

    Public Property fk_product_id() As Integer
        Get
            Return C_fk_product_id
        End Get
        Set(ByVal Value As Integer)
            C_fk_product_id = Value
        End Set
    End Property

    Public Property comm_no() As String
        Get
            Return C_comm_no
        End Get
        Set(ByVal Value As String)
            C_comm_no = Value
        End Set
    End Property

    Public Property commsettings() As String
        Get
            Return C_commsettings
        End Get
        Set(ByVal Value As String)
            C_commsettings = Value
        End Set
    End Property

    Public Property comm_type() As String
        Get
            Return C_commtype
        End Get
        Set(ByVal Value As String)
            C_commtype = Value
        End Set
    End Property

    Public Property slaveaddress() As Integer
        Get
            Return C_slaveaddress
        End Get
        Set(ByVal Value As Integer)
            C_slaveaddress = Value
        End Set
    End Property

    Public Property deviceaddress() As Integer
        Get
            Return C_device_address
        End Get
        Set(ByVal Value As Integer)
            C_device_address = Value
        End Set
    End Property

    Public Property devicegroup() As Integer
        Get
            Return C_device_group
        End Get
        Set(ByVal Value As Integer)
            C_device_group = Value
        End Set
    End Property

    Public Property sourceaddress() As Integer
        Get
            Return C_source_address
        End Get
        Set(ByVal Value As Integer)
            C_source_address = Value
        End Set
    End Property

    Public Property sourcegroup() As Integer
        Get
            Return C_source_group
        End Get
        Set(ByVal Value As Integer)
            C_source_group = Value
        End Set
    End Property

    Public Property baudrate() As String
        Get
            Return C_baudrate
        End Get
        Set(ByVal Value As String)
            C_baudrate = Value
        End Set
    End Property

    Public Property parity() As String
        Get
            Return C_parity
        End Get
        Set(ByVal Value As String)
            C_parity = Value
        End Set
    End Property

    Public Property databits() As String
        Get
            Return C_databits
        End Get
        Set(ByVal Value As String)
            C_databits = Value
        End Set
    End Property

    Public Property stopbits() As String
        Get
            Return C_stopbits
        End Get
        Set(ByVal Value As String)
            C_stopbits = Value
        End Set
    End Property

    Public Property phone_no() As String
        Get
            Return C_phoneno
        End Get
        Set(ByVal Value As String)
            C_phoneno = Value
        End Set
    End Property

    Public Property initstring() As String
        Get
            Return C_initstring
        End Get
        Set(ByVal Value As String)
            C_initstring = Value
        End Set
    End Property

    Public Property hangupstring1() As String
        Get
            Return C_hangupstring1
        End Get
        Set(ByVal Value As String)
            C_hangupstring1 = Value
        End Set
    End Property

    Public Property hangupstring2() As String
        Get
            Return C_hangupstring2
        End Get
        Set(ByVal Value As String)
            C_hangupstring2 = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter takes any Integer, including negatives or values above four, with no link to the
    ''' stream properties.
    ''' </summary>
    Public Property no_of_stream() As Integer
        Get
            Return C_no_of_stream
        End Get
        Set(ByVal Value As Integer)
            C_no_of_stream = Value
        End Set
    End Property

    Public Property stream1() As String
        Get
            Return C_stream1
        End Get
        Set(ByVal Value As String)
            C_stream1 = Value
        End Set
    End Property

    Public Property stream2() As String
        Get
            Return C_stream2
        End Get
        Set(ByVal Value As String)
            C_stream2 = Value
        End Set
    End Property

    Public Property stream3() As String
        Get
            Return C_stream3
        End Get
        Set(ByVal Value As String)
            C_stream3 = Value
        End Set
    End Property

    Public Property stream4() As String
        Get
            Return C_stream4
        End Get
        Set(ByVal Value As String)
            C_stream4 = Value
        End Set
    End Property

    ''' <summary>
    ''' The value set here reaches the "delaytime" column unchanged, at position 26 of both lists.
    ''' </summary>
    Public Property delaytime() As Double
        Get
            Return C_delaytime
        End Get
        Set(ByVal Value As Double)
            C_delaytime = Value
        End Set
    End Property

    Public Property no_of_retries() As Integer
        Get
            Return C_no_of_retries
        End Get
        Set(ByVal Value As Integer)
            C_no_of_retries = Value
        End Set
    End Property

    Public Property timeout() As Integer
        Get
            Return C_timeout
        End Get
        Set(ByVal Value As Integer)
            C_timeout = Value
        End Set
    End Property


    ''' <summary>
    ''' Us starts as False until set, so a tNode built without setting it is saved with IsUs False.
    ''' </summary>
    Public Property Us() As Boolean
        Get
            Return C_Us
        End Get
        Set(ByVal Value As Boolean)
            C_Us = Value
        End Set
    End Property


    '--array list for save and update
    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        ' Builds thirty values in the order of ParaName. Unset strings go in as Nothing, and unset
        ' numbers and Us go in as zero or False.
        Dim arlValue As New ArrayList
        ' Each Add takes the next position, so the order of these lines is the column order. For
        ' example, C_commtype lands at 7, C_phoneno at 17 and C_Us at 29, matching "comm_type",
        ' "phone_no" and "IsUs" at the same positions in ParaName.
        arlValue.Add(C_pk_node_id)
        arlValue.Add(C_node_name)
        arlValue.Add(C_protocol)
        arlValue.Add(C_fk_make_id)
        arlValue.Add(C_fk_product_id)
        arlValue.Add(C_comm_no)
        arlValue.Add(C_commsettings)
        ' C_commtype pairs with the column comm_type, which is also the property's name.
        arlValue.Add(C_commtype)
        arlValue.Add(C_slaveaddress)
        ' The device and source address and group fields pair with deviceaddress, devicegroup,
        ' sourceaddress and sourcegroup, which have no underscore.
        arlValue.Add(C_device_address)
        arlValue.Add(C_device_group)
        arlValue.Add(C_source_address)
        arlValue.Add(C_source_group)
        arlValue.Add(C_baudrate)
        arlValue.Add(C_parity)
        arlValue.Add(C_databits)
        arlValue.Add(C_stopbits)
        ' C_phoneno pairs with the column phone_no.
        arlValue.Add(C_phoneno)
        arlValue.Add(C_initstring)
        arlValue.Add(C_hangupstring1)
        arlValue.Add(C_hangupstring2)
        ' no_of_stream sits at position 21, and the four stream strings follow at 22 to 25, the
        ' same span as their names in ParaName.
        arlValue.Add(C_no_of_stream)
        arlValue.Add(C_stream1)
        arlValue.Add(C_stream2)
        arlValue.Add(C_stream3)
        arlValue.Add(C_stream4)
        arlValue.Add(C_delaytime)
        arlValue.Add(C_no_of_retries)
        arlValue.Add(C_timeout)

        ' Thirtieth and last value, position 29. Any new field added after it needs its name added
        ' after "IsUs" as well.
        arlValue.Add(C_Us)

        ' A fresh list is built on every call. Adding to or removing from a returned list leaves
        ' the fields and any later ToArray untouched.
        Return arlValue
    End Function

    ''' <summary>
    ''' Reading ToArray takes a snapshot of the fields at that moment. A property set afterwards
    ''' shows up only in the next read.
    ''' </summary>
    Public ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property


    '--table name
    Public ReadOnly Property TableName() As String
        Get
            ' Table name for the generic save and update, used together with FieldName and
            ' ToArray.
            Return "tNode"
        End Get
    End Property

    '-field name
    Public ReadOnly Property FieldName() As ArrayList
        Get
            ' FieldName builds a new list of the same thirty names on each read, so a caller may
            ' change the returned list without affecting later reads.
            Return ParaName()
        End Get
    End Property
    '-list of table field name
    Private Function ParaName() As ArrayList
        ' Names here follow the property names rather than the field names. When inserting a
        ' column, count positions against SetArrayList, because the two lists are not keyed by
        ' name.
        Dim arlValue As New ArrayList
        ' Index 0 here meets C_pk_node_id at index 0 of SetArrayList. The pairing is purely by
        ' position.
        arlValue.Add("pk_node_id")
        arlValue.Add("node_name")
        arlValue.Add("protocol")
        arlValue.Add("fk_make_id")
        arlValue.Add("fk_product_id")
        arlValue.Add("comm_no")
        arlValue.Add("commsettings")
        arlValue.Add("comm_type")
        arlValue.Add("slaveaddress")
        ' Positions 9 to 12 hold the address and group names, matching C_device_address,
        ' C_device_group, C_source_address and C_source_group in that order.
        arlValue.Add("deviceaddress")
        arlValue.Add("devicegroup")
        arlValue.Add("sourceaddress")
        arlValue.Add("sourcegroup")
        arlValue.Add("baudrate")
        arlValue.Add("parity")
        arlValue.Add("databits")
        arlValue.Add("stopbits")
        arlValue.Add("phone_no")
        arlValue.Add("initstring")
        arlValue.Add("hangupstring1")
        arlValue.Add("hangupstring2")
        ' Position 21, paired with C_no_of_stream. The stream names after it must keep the same
        ' order as the stream values.
        arlValue.Add("no_of_stream")
        arlValue.Add("stream1")
        arlValue.Add("stream2")
        arlValue.Add("stream3")
        arlValue.Add("stream4")
        ' Position 26, the Double value. Moving this name shifts it onto a different field's
        ' value.
        arlValue.Add("delaytime")
        arlValue.Add("no_of_retries")
        arlValue.Add("timeout")
        ' The column for Us is IsUs. It must stay the thirtieth name to meet C_Us.
        arlValue.Add("IsUs")
        ' Both lists must stay the same length with matching order. If one name were inserted at
        ' position 1 here alone, C_node_name's value would go to the new name, C_protocol's to
        ' "node_name", and so on down the list, with C_Us meeting "timeout" and "IsUs" left with
        ' no value.
        Return arlValue
    End Function

End Class
