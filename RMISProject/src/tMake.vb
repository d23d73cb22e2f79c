''' <summary>
''' Holds one row of three columns: an integer key, a make string and a product_table string.
''' ToArray gives the values and FieldName the column names, both as new three-entry lists in the
''' same order. TableName returns "tMake".
''' </summary>
Public Class tMake
#Region "Table fields properties"
    Private C_pk_make_id As Integer
    Private C_make As String
    ''' <summary>
    ''' A plain string field. It is stored and returned as given, with no check against any table.
    ''' </summary>
    Private C_product_table As String

    Public Property pk_make_id() As Integer
        Get
            Return C_pk_make_id
        End Get
        Set(ByVal Value As Integer)
            C_pk_make_id = Value
        End Set
    End Property

    Public Property make() As String
        Get
            Return C_make
        End Get
        Set(ByVal Value As String)
            C_make = Value
        End Set
    End Property

    Public Property product_table() As String
        Get
            Return C_product_table
        End Get
        Set(ByVal Value As String)
            C_product_table = Value
        End Set
    End Property
#End Region

#Region "Property for returning an arrayList of the class field"

    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        Dim arlValue As New ArrayList
        ' Index 0 is the key, 1 is make and 2 is product_table. ParaName uses the same positions.
        arlValue.Add(C_pk_make_id)
        arlValue.Add(C_make)
        arlValue.Add(C_product_table)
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
            Return "tMake"
        End Get
    End Property

    ''' <summary>
    ''' Every call builds a new list, so changing one returned list does not affect later reads.
    ''' </summary>
    Private Function ParaName() As ArrayList
        Dim arlValue As New ArrayList
        arlValue.Add("pk_make_id")
        arlValue.Add("make")
        arlValue.Add("product_table")
        Return arlValue
    End Function
#End Region

End Class
