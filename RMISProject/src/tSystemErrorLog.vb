' Records one application error: the form and function it came from, when it was logged, the error
' text, and an Id field. ToArray and FieldName give these five values and their column names as
' parallel ArrayLists for the table that TableName names, built fresh on each read. Option Strict
' On means any implicit narrowing conversion in this file fails to compile.
Option Strict On
Public Class tSystemErrorLog
    Private C_pk_systemerror_id As Int32
    Private C_form_name As String
    Private C_fun_name As String
    Private C_logdt As DateTime
    Private C_error As String

    ''' <summary>
    ''' The property and its column are spelled pk_systemeror_id, while the backing field is
    ''' C_pk_systemerror_id; the column list uses the property spelling.
    ''' </summary>
    Property pk_systemeror_id() As Int32
        Set(ByVal value As Int32)
            C_pk_systemerror_id = value
        End Set
        Get
            Return C_pk_systemerror_id
        End Get
    End Property

    Property form_name() As String
        Set(ByVal value As String)
            C_form_name = value
        End Set
        Get
            Return C_form_name
        End Get
    End Property

    Property fun_name() As String
        Set(ByVal value As String)
            C_fun_name = value
        End Set
        Get
            Return C_fun_name
        End Get
    End Property

    Property logdt() As DateTime
        Set(ByVal value As DateTime)
            C_logdt = value
        End Set
        Get
            Return C_logdt
        End Get
    End Property

    ''' <summary>
    ''' Exposes C_error; its column name is errordetail, fifth in both lists.
    ''' </summary>
    Property errordetail() As String
        Set(ByVal value As String)
            C_error = value
        End Set
        Get
            Return C_error
        End Get
    End Property

    Private Function SetArrayList() As ArrayList
        SetArrayList = New ArrayList
        SetArrayList.Add(C_pk_systemerror_id)
        SetArrayList.Add(C_form_name)
        SetArrayList.Add(C_fun_name)
        SetArrayList.Add(C_logdt)
        SetArrayList.Add(C_error)
        Return SetArrayList
    End Function
    ReadOnly Property ToArray() As ArrayList
        Get
            Return SetArrayList()
        End Get
    End Property
    ReadOnly Property FieldName() As ArrayList
        Get
            Return ParaName()
        End Get
    End Property

    ReadOnly Property TableName() As String
        Get
            Return "tSystemErrorLog"
        End Get
    End Property
    Private Function ParaName() As ArrayList
        ParaName = New ArrayList
        ParaName.Add("pk_systemeror_id")
        ParaName.Add("form_name")
        ParaName.Add("fun_name")
        ParaName.Add("logdt")
        ParaName.Add("errordetail")
        Return ParaName
    End Function
End Class
