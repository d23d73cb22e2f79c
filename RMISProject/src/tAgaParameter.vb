''' <summary>
''' Carries the nine integer columns of one tAgaParameter row in private fields, each behind a plain
''' property. ToArray and FieldName build a new nine-entry list on every read, and the two lists
''' line up by index: value 0 is pk_agaPara and value 8 is ViewIndex, each matching the name at the
''' same position. TableName gives the table those names belong to. A field that was never set shows
''' up as 0, because Integer fields default to zero.
''' </summary>
Public Class tAgaParameter
#Region "Table fields properties"
    ''' <summary>
    ''' The key and the foreign key sit at indexes 0 and 1 in both lists. The other seven fields
    ''' follow in the same order in SetArrayList and ParaName.
    ''' </summary>
    Private C_pk_agaPara As Integer
    Private C_fk_bristolTypeId As Integer

    Private C_aga As Integer
    Private C_parameter As Integer
    Private C_Tag As Integer
    Private C_RefNo As Integer
    Private C_SubTag As Integer
    Private C_Address As Integer
    Private C_ViewIndex As Integer

    Public Property pk_agaPara() As Integer
        Get
            Return C_pk_agaPara
        End Get
        Set(ByVal Value As Integer)
            C_pk_agaPara = Value
        End Set
    End Property

    Public Property fk_bristolTypeId() As Integer
        Get
            Return C_fk_bristolTypeId
        End Get
        Set(ByVal Value As Integer)
            C_fk_bristolTypeId = Value
        End Set
    End Property

    Public Property aga() As Integer
        Get
            Return C_aga
        End Get
        Set(ByVal Value As Integer)
            C_aga = Value
        End Set
    End Property

    Public Property parameter() As Integer
        Get
            Return C_parameter
        End Get
        Set(ByVal Value As Integer)
            C_parameter = Value
        End Set
    End Property

    Public Property Tag() As Integer
        Get
            Return C_Tag
        End Get
        Set(ByVal Value As Integer)
            C_Tag = Value
        End Set
    End Property

    Public Property RefNo() As Integer
        Get
            Return C_RefNo
        End Get
        Set(ByVal Value As Integer)
            C_RefNo = Value
        End Set
    End Property

    Public Property SubTag() As Integer
        Get
            Return C_SubTag
        End Get
        Set(ByVal Value As Integer)
            C_SubTag = Value
        End Set
    End Property

    Public Property Address() As Integer
        Get
            Return C_Address
        End Get
        Set(ByVal Value As Integer)
            C_Address = Value
        End Set
    End Property

    Public Property ViewIndex() As Integer
        Get
            Return C_ViewIndex
        End Get
        Set(ByVal Value As Integer)
            C_ViewIndex = Value
        End Set
    End Property

#End Region


#Region "Property for returning an arrayList of the class field"

    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        ' Each Integer is boxed as it is added, so the list holds copies. Setting a property
        ' afterwards does not alter a list that was already returned.
        Dim arlValue As New ArrayList
        arlValue.Add(C_pk_agaPara)
        arlValue.Add(C_fk_bristolTypeId)

        arlValue.Add(C_aga)
        arlValue.Add(C_parameter)
        arlValue.Add(C_Tag)
        arlValue.Add(C_RefNo)
        arlValue.Add(C_SubTag)
        arlValue.Add(C_Address)
        arlValue.Add(C_ViewIndex)
        Return arlValue
    End Function

    ''' <summary>
    ''' Calls SetArrayList on every read, so two reads give two independent lists.
    ''' </summary>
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
            Return "tAgaParameter"
        End Get
    End Property

    ''' <summary>
    ''' The names follow the value order of SetArrayList exactly. A new column has to go in at the
    ''' same index in both functions, or every later pair shifts.
    ''' </summary>
    Private Function ParaName() As ArrayList
        Dim arlValue As New ArrayList
        arlValue.Add("pk_agaPara")
        arlValue.Add("fk_bristolTypeId")

        arlValue.Add("aga")
        arlValue.Add("parameter")
        arlValue.Add("Tag")
        arlValue.Add("RefNo")
        arlValue.Add("SubTag")
        arlValue.Add("Address")
        arlValue.Add("ViewIndex")
        Return arlValue
    End Function

#End Region
End Class
