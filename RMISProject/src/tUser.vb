''' <summary>
''' Holds one user's id, first and last names, login name and password text, and turns them into two
''' parallel ArrayLists for the data layer. ToArray holds the values and FieldName holds the column
''' names, matched by index, under the table named by TableName. Both lists are built anew from the
''' current fields on every read, so SetArrayList and ParaName must keep the same order. A string
''' that was never assigned goes into ToArray as Nothing.
''' </summary>
Public Class tUser
    Private C_UserId As Integer
    Private C_FirstName As String
    Private C_LastName As String
    Private C_UserName As String
    Private C_Passwrd As String
    'Property for holding UserId
    Property UserId() As Integer
        Set(ByVal Value As Integer)
            C_UserId = Value
        End Set
        Get
            Return C_UserId
        End Get
    End Property
    'Property for holding FirstName
    Property FirstName() As String
        Set(ByVal Value As String)
            C_FirstName = Value
        End Set
        Get
            Return C_FirstName
        End Get
    End Property
    'Property for holding LastName
    Property LastName() As String
        Set(ByVal Value As String)
            C_LastName = Value
        End Set
        Get
            Return C_LastName
        End Get
    End Property
    'Property for holding UserName
    Property UserName() As String
        Set(ByVal Value As String)
            C_UserName = Value
        End Set
        Get
            Return C_UserName
        End Get
    End Property
    'Property for holding Passwrd
    Property Passwrd() As String
        Set(ByVal Value As String)
            C_Passwrd = Value
        End Set
        Get
            Return C_Passwrd
        End Get
    End Property
    ''' <summary>
    ''' Passwrd is added fifth, as the string held, beside the Passwrd column; nothing in this class
    ''' transforms it.
    ''' </summary>
    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_UserId)
        SetArrayList.Add(C_FirstName)
        SetArrayList.Add(C_LastName)
        SetArrayList.Add(C_UserName)
        SetArrayList.Add(C_Passwrd)
        Return SetArrayList
    End Function
    ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property
    ReadOnly Property TableName() As String
        Get
            Return "tUser"
        End Get
    End Property
    ReadOnly Property FieldName() As ArrayList
        Get
            Return ParaName()
        End Get
    End Property
    ''' <summary>
    ''' Column names equal the property names, with UserId first.
    ''' </summary>
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("UserId")
        ParaName.Add("FirstName")
        ParaName.Add("LastName")
        ParaName.Add("UserName")
        ParaName.Add("Passwrd")
        Return ParaName
    End Function
End Class
