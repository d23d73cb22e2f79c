Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Resources
Imports System.Drawing.Design

''' <summary>
''' List item that carries three extra numeric values alongside the standard item data; the
''' parameterless constructor gives it a transparent background, bold 8.25 pt Tahoma and black text.
''' </summary>
Public Class ListViewItem
    Inherits System.Windows.Forms.ListViewItem

    Private iIntRegID As Integer
    Private iShtGroupTypeId As Short
    Private iShtGroupTypeIconId As Short
    Private components As System.ComponentModel.IContainer
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        MyBase.BackColor = Color.Transparent
        MyBase.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MyBase.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Plain get/set over a private field with no checks; any Integer, including zero or a
    ''' negative, is stored as given, and zero is returned until a value is set.
    ''' </summary>
    Public Property RegistrationID() As Integer
        Get
            RegistrationID = iIntRegID
        End Get
        Set(ByVal Value As Integer)
            iIntRegID = Value
        End Set
    End Property
    Public Property GroupTypeId() As Short
        Get
            GroupTypeId = iShtGroupTypeId
        End Get
        Set(ByVal Value As Short)
            iShtGroupTypeId = Value
        End Set
    End Property
    Public Property GroupTypeIconId() As Short
        Get
            GroupTypeIconId = iShtGroupTypeIconId
        End Get
        Set(ByVal Value As Short)
            iShtGroupTypeIconId = Value
        End Set
    End Property
End Class
