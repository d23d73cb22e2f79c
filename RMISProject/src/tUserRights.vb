''' <summary>
''' Stores one right granted to a user, linking a user id and a right id under its own id together
''' with a Rights text. It offers the four values and their column names as parallel ArrayLists for
''' the data layer. Each read of ToArray or FieldName builds a new list from the current fields, in
''' the order UserRightId, UserId, RightId, Rights.
''' </summary>
Public Class tUserRights
    Private C_UserRightId As Integer
    Private C_UserId As Integer
    Private C_RightId As Integer
    Private C_Rights As String
    'Property for holding UserRightId
    Property UserRightId() As Integer
        Set(ByVal Value As Integer)
            C_UserRightId = Value
        End Set
        Get
            Return C_UserRightId
        End Get
    End Property
    'Property for holding UserId
    Property UserId() As Integer
        Set(ByVal Value As Integer)
            C_UserId = Value
        End Set
        Get
            Return C_UserId
        End Get
    End Property

    'Property for holding RightId
    Property RightId() As Integer
        Set(ByVal Value As Integer)
            C_RightId = Value
        End Set
        Get
            Return C_RightId
        End Get
    End Property
    Property Rights() As String
        Set(ByVal value As String)
            C_Rights = value
        End Set
        Get
            Return C_Rights
        End Get
    End Property
    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_UserRightId)
        SetArrayList.Add(C_UserId)
        SetArrayList.Add(C_RightId)
        SetArrayList.Add(C_Rights)
        Return SetArrayList
    End Function
    ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property
    ReadOnly Property TableName() As String
        Get
            ' The table name is tUserRight, singular, not the class name tUserRights.
            Return "tUserRight"
        End Get
    End Property
    ReadOnly Property FieldName() As ArrayList
        Get
            Return ParaName()
        End Get
    End Property
    ''' <summary>
    ''' These are the same four names in the same order as SetArrayList; a field added to one must
    ''' go into the other at the same index.
    ''' </summary>
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("UserRightId")
        ParaName.Add("UserId")
        ParaName.Add("RightId")
        ParaName.Add("Rights")
        Return ParaName
    End Function
End Class
