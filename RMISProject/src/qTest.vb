''' <summary>
''' Holds one string and exposes it through ToArray as a two-item list: that string followed by the
''' literal "test". The list is rebuilt on every read. QueryName returns the same literal "test".
''' </summary>
Public Class qTest
#Region "class variables declaration"
    Private C_abbrev_name As String
#End Region '--end class variable declaration

#Region "constructor declaration"
    ''' <summary>
    ''' Buffer that SetArrayList replaces with a brand-new list on each call, so a list handed out
    ''' by an earlier read is not changed by a later one.
    ''' </summary>
    Dim m_ArrayList As New ArrayList
#End Region '--end constructor dclaration

#Region "properties"
    Public Property abbrev_name() As String
        Get
            Return C_abbrev_name
        End Get
        Set(ByVal Value As String)
            C_abbrev_name = Value
        End Set
    End Property
#End Region '--end property declaration

#Region "toarray"
    Private Function SetArrayList() As ArrayList
        m_ArrayList = New ArrayList
        m_ArrayList.Add(C_abbrev_name)
        m_ArrayList.Add("test")
        Return m_ArrayList
    End Function
#End Region '--end toarray 

#Region "property for return array of value"
    Public ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property
#End Region '--end property of return array of value

#Region "Query name for"
    Public ReadOnly Property QueryName() As String
        Get
            Return "test" 
        End Get
    End Property
#End Region


End Class
