''' <summary>
''' Holds one license record of fourteen columns: a numeric key, a Date and twelve strings. Plain
''' properties expose the fields. ToArray returns their current values, and FieldName returns the
''' column names in matching order. Both are new lists built on each read, and TableName names the
''' table. String fields never assigned appear as Nothing in the value list.
''' </summary>
Public Class tLicenseStore
#Region "Table fields properties"
    Private C_pk_licno As Integer
    Private C_CompName As String
    Private C_LicType As String
    Private C_LicKey As String
    ''' <summary>
    ''' If it is never set, Licdt keeps the Date default of midnight on 1 January of year 1, and
    ''' ToArray hands that value out.
    ''' </summary>
    Private C_Licdt As Date
    Private C_licstatus As String
    ''' <summary>
    ''' CompName and CompanyName are separate fields. Each keeps its own slot in both lists: index 1
    ''' and index 6.
    ''' </summary>
    Private C_companyName As String
    Private C_Branch As String
    Private C_Address As String
    Private C_ContactPerson As String
    Private C_ContactNumber As String
    ''' <summary>
    ''' Exposed as the MailId property. The column list also uses "MailId", at index 11, the same
    ''' index this field takes in SetArrayList.
    ''' </summary>
    Private C_Mail As String
    Private C_Version As String
    Private C_Filepath As String

    Public Property pk_licno() As Integer
        Get
            Return C_pk_licno
        End Get
        Set(ByVal Value As Integer)
            C_pk_licno = Value
        End Set
    End Property

    Public Property CompName() As String
        Get
            Return C_CompName
        End Get
        Set(ByVal Value As String)
            C_CompName = Value
        End Set
    End Property

    Public Property LicType() As String
        Get
            Return C_LicType
        End Get
        Set(ByVal Value As String)
            C_LicType = Value
        End Set
    End Property

    Public Property LicKey() As String
        Get
            Return C_LicKey
        End Get
        Set(ByVal Value As String)
            C_LicKey = Value
        End Set
    End Property

    Public Property Licdt() As Date
        Get
            Return C_Licdt
        End Get
        Set(ByVal Value As Date)
            C_Licdt = Value
        End Set
    End Property

    Public Property Licstatus() As String
        Get
            Return C_licstatus
        End Get
        Set(ByVal Value As String)
            C_licstatus = Value
        End Set
    End Property


    Public Property CompanyName() As String
        Get
            Return C_companyName
        End Get
        Set(ByVal Value As String)
            C_companyName = Value
        End Set
    End Property


    Public Property Branch() As String
        Get
            Return C_Branch
        End Get
        Set(ByVal Value As String)
            C_Branch = Value
        End Set
    End Property


    Public Property Address() As String
        Get
            Return C_Address
        End Get
        Set(ByVal Value As String)
            C_Address = Value
        End Set
    End Property


    Public Property ContactPerson() As String
        Get
            Return C_ContactPerson
        End Get
        Set(ByVal Value As String)
            C_ContactPerson = Value
        End Set
    End Property


    Public Property ContactNumber() As String
        Get
            Return C_ContactNumber
        End Get
        Set(ByVal Value As String)
            C_ContactNumber = Value
        End Set
    End Property


    Public Property MailId() As String
        Get
            Return C_Mail
        End Get
        Set(ByVal Value As String)
            C_Mail = Value
        End Set
    End Property

    Public Property Version() As String
        Get
            Return C_Version
        End Get
        Set(ByVal Value As String)
            C_Version = Value
        End Set
    End Property


    Public Property filePath() As String
        Get
            Return C_Filepath
        End Get
        Set(ByVal Value As String)
            C_Filepath = Value
        End Set
    End Property

#End Region


#Region "Property for returning an arrayList of the class field"

    Private Function SetArrayList() As ArrayList 'Return an arraylist of the class properties
        Dim arlValue As New ArrayList

        ' The order here sets the index pairing with ParaName. For example, index 4 is the Licdt
        ' value and the "Licdt" name.
        arlValue.Add(C_pk_licno)
        arlValue.Add(C_CompName)
        arlValue.Add(C_LicType)
        arlValue.Add(C_LicKey)
        arlValue.Add(C_Licdt)
        arlValue.Add(C_licstatus)
        arlValue.Add(C_companyName)
        arlValue.Add(C_Branch)
        arlValue.Add(C_Address)
        arlValue.Add(C_ContactPerson)
        arlValue.Add(C_ContactNumber)
        arlValue.Add(C_Mail)
        arlValue.Add(C_Version)
        arlValue.Add(C_Filepath)

        Return arlValue
    End Function

    ''' <summary>
    ''' Builds a fresh fourteen-entry list on every read. A caller that changes the list does not
    ''' affect the object.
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
            Return "tlicenseStore"
        End Get
    End Property


    ''' <summary>
    ''' The names follow SetArrayList position by position. Only the casing of a few entries, such
    ''' as "licKey", differs from the property names.
    ''' </summary>
    Private Function ParaName() As ArrayList

        Dim arlValue As New ArrayList
        arlValue.Add("pk_licno")
        arlValue.Add("CompName")
        arlValue.Add("LicType")
        arlValue.Add("licKey")
        arlValue.Add("Licdt")
        arlValue.Add("LicStatus")
        arlValue.Add("CompanyName")
        arlValue.Add("Branch")
        arlValue.Add("Address")
        arlValue.Add("ContactPerson")
        arlValue.Add("ContactNumber")
        arlValue.Add("MailId")
        arlValue.Add("Version")
        arlValue.Add("filePath")


        Return arlValue
    End Function
#End Region

End Class
