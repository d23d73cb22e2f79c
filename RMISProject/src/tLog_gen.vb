''' <summary>
''' Holds one settings row of four values: an integer key, two Boolean flags and an integer
''' precision. ToArray and FieldName each return a new four-entry list, index-aligned with each
''' other, and TableName names the table. Unset flags appear as False and unset integers as 0.
''' </summary>
Public Class tlog_gen
#Region "Table fields properties"
    Private C_pk As Integer
    Private C_log_gen As Boolean
    Private C_precision As Integer
    Private C_specLst As Boolean

#End Region

    Public Property Pk() As Integer
        Get
            Return C_pk
        End Get
        Set(ByVal Value As Integer)
            C_pk = Value
        End Set
    End Property

    Public Property log_gen() As Boolean
        Get
            Return C_log_gen
        End Get
        Set(ByVal Value As Boolean)
            C_log_gen = Value
        End Set
    End Property

    Public Property precision() As Integer
        Get
            Return C_precision
        End Get
        Set(ByVal Value As Integer)
            C_precision = Value
        End Set
    End Property


    Public Property specLst() As Boolean
        Get
            Return C_specLst
        End Get
        Set(ByVal Value As Boolean)
            C_specLst = Value
        End Set
    End Property

#Region "Property for returning an arrayList of the class field"

    Private Function SetArrayList() As ArrayList
        Dim arlValue As New ArrayList

        ' Order is key, log_gen, precision, specLst. ParaName uses the same positions.
        arlValue.Add(C_pk)
        arlValue.Add(C_log_gen)
        arlValue.Add(C_precision)
        arlValue.Add(C_specLst)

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
            Return "tlog_gen"
        End Get
    End Property

    Private Function ParaName() As ArrayList
        Dim arlValue As New ArrayList
        arlValue.Add("Pk")
        arlValue.Add("log_gen")
        ' The name for the precision property is listed as "prec". It sits at index 2, the index
        ' the precision value takes in SetArrayList.
        arlValue.Add("prec")
        arlValue.Add("specLst")

        Return arlValue
    End Function
#End Region
End Class
