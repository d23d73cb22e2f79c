' Replacement for the MSFlexGrid ActiveX control (AxMSFlexGridLib, MSFlexGridLib): the members the
' program calls, handing the cells on to a DataGridView that it hosts.
Namespace AxMSFlexGridLib
    ''' <summary>
    ''' Holds the grid and the TextMatrix property. VB names a property's accessors get_X/set_X, so
    ''' TextMatrix lives here and the methods get_TextMatrix/set_TextMatrix in the derived class.
    ''' Row 0 and column 0 are the fixed (header) row and column, shown grey; every cell, fixed or
    ''' not, is part of the matrix.
    ''' </summary>
    Public Class FlexGridBase
        Inherits System.Windows.Forms.Control

        Protected ReadOnly View As New DataGridView

        Public Sub New()
            View.Dock = DockStyle.Fill
            View.AllowUserToAddRows = False
            View.AllowUserToDeleteRows = False
            View.AllowUserToResizeRows = False
            View.ReadOnly = True
            View.ColumnHeadersVisible = False
            View.RowHeadersVisible = False
            View.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            View.MultiSelect = False
            Controls.Add(View)
            SetSize(2, 2)
        End Sub

        ''' <summary>Gives the grid rows x cols cells, keeping the text of the cells that stay.</summary>
        Protected Sub SetSize(ByVal rows As Integer, ByVal cols As Integer)
            While View.Columns.Count < cols
                Dim column As New DataGridViewTextBoxColumn
                column.SortMode = DataGridViewColumnSortMode.NotSortable
                column.Width = 64
                If View.Columns.Count = 0 Then column.DefaultCellStyle.BackColor = SystemColors.Control
                View.Columns.Add(column)
            End While
            While View.Columns.Count > cols
                View.Columns.RemoveAt(View.Columns.Count - 1)
            End While
            View.RowCount = rows
            If rows > 0 Then View.Rows(0).DefaultCellStyle.BackColor = SystemColors.Control
        End Sub

        Public Property TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Get
                Dim value As Object = View.Rows(row).Cells(col).Value
                If value Is Nothing Then Return ""
                Return CStr(value)
            End Get
            Set(ByVal value As String)
                View.Rows(row).Cells(col).Value = value
            End Set
        End Property
    End Class

    Public Class AxMSFlexGrid
        Inherits FlexGridBase
        Implements System.ComponentModel.ISupportInitialize

        Public Event DblClick As System.EventHandler
        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Sub New()
            AddHandler View.DoubleClick, AddressOf View_DoubleClick
        End Sub

        Private Sub View_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent DblClick(Me, e)
        End Sub

        Public Property Rows As Integer
            Get
                Return View.Rows.Count
            End Get
            Set(ByVal value As Integer)
                SetSize(value, Cols)
            End Set
        End Property

        Public Property Cols As Integer
            Get
                Return View.Columns.Count
            End Get
            Set(ByVal value As Integer)
                SetSize(Rows, value)
            End Set
        End Property

        ''' <summary>The current row (the one last clicked).</summary>
        Public Property Row As Integer
            Get
                If View.CurrentCell Is Nothing Then Return 0
                Return View.CurrentCell.RowIndex
            End Get
            Set(ByVal value As Integer)
                View.CurrentCell = View.Rows(value).Cells(Col)
            End Set
        End Property

        Public ReadOnly Property Col As Integer
            Get
                If View.CurrentCell Is Nothing Then Return 0
                Return View.CurrentCell.ColumnIndex
            End Get
        End Property

        ''' <summary>
        ''' Column headers separated by "|", optionally followed by ";" and row headers. A header may
        ''' begin with &lt; ^ or &gt; to align its column left, centre or right; its text sets the
        ''' column's width. The headers go to row 0 (and the row headers to column 0).
        ''' </summary>
        Public WriteOnly Property FormatString As String
            Set(ByVal value As String)
                Dim parts() As String = value.Split(";"c)
                Dim heads() As String = parts(0).Split("|"c)
                SetSize(Math.Max(Rows, 1), heads.Length)
                For c As Integer = 0 To heads.Length - 1
                    Dim text As String = heads(c)
                    Dim align As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleLeft
                    If text.StartsWith("<") Then text = text.Substring(1)
                    If text.StartsWith("^") Then text = text.Substring(1) : align = DataGridViewContentAlignment.MiddleCenter
                    If text.StartsWith(">") Then text = text.Substring(1) : align = DataGridViewContentAlignment.MiddleRight
                    View.Columns(c).DefaultCellStyle.Alignment = align
                    View.Columns(c).Width = Math.Max(TextRenderer.MeasureText(text, View.Font).Width + 8, 16)
                    TextMatrix(0, c) = text
                Next
                If parts.Length > 1 Then
                    Dim rowHeads() As String = parts(1).Split("|"c)
                    SetSize(Math.Max(Rows, rowHeads.Length), Cols)
                    For r As Integer = 1 To rowHeads.Length - 1
                        TextMatrix(r, 0) = rowHeads(r)
                    Next
                End If
            End Set
        End Property

        ''' <summary>Adds a row at the end; the item's tab-separated parts fill its cells from column 0.</summary>
        Public Sub AddItem(ByVal item As String)
            Dim cells() As String = item.Split(ControlChars.Tab)
            SetSize(Rows + 1, Cols)
            For c As Integer = 0 To Math.Min(cells.Length, Cols) - 1
                TextMatrix(Rows - 1, c) = cells(c)
            Next
        End Sub

        ''' <summary>Empties every cell; the rows and columns stay.</summary>
        Public Sub Clear()
            For Each r As DataGridViewRow In View.Rows
                For Each cell As DataGridViewCell In r.Cells
                    cell.Value = Nothing
                Next
            Next
        End Sub

        Public Shadows Function get_TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Return TextMatrix(row, col)
        End Function

        Public Shadows Sub set_TextMatrix(ByVal row As Integer, ByVal col As Integer, ByVal value As String)
            TextMatrix(row, col) = value
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace MSFlexGridLib
    Public Class MSFlexGrid
        Inherits AxMSFlexGridLib.AxMSFlexGrid
    End Class
End Namespace
