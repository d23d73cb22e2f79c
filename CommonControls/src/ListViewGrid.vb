''' <summary>
''' Shows a DataTable or DataView as a ListView grid, copying each cell into items and subitems as
''' text. ColumnNames picks which table columns appear and in what order, and ColumnTitles and
''' ColumnWidths restyle them by position; setting ColumnNames rebuilds the columns, clears all
''' items, then reapplies titles and widths. In named mode, DataSource and DataSourceView load rows
''' into the existing columns, so names go before data. With CheckBoxes off, column 0 holds row
''' numbers and named columns start at 1; with CheckBoxes on, named columns start at 0.
''' </summary>
Public Class ListViewGrid
    ''' <summary>
    ''' The grid keeps text copies of the cells, so later edits to the table show only after
    ''' DataSource is set again.
    ''' </summary>
    Dim i_dt_Datasource As New DataTable
    Dim i_dv_Datasource As New DataView
    Dim i_str_ColumnNames As String
    ''' <summary>
    ''' Filled by ColumnNames_Assign when ColumnNames is non-blank and read only in the named
    ''' branches; entries keep their spaces and are trimmed at each use.
    ''' </summary>
    Dim i_str_ColumnName() As String
    Dim i_str_ColumnWidths As String
    Dim i_str_ColumnTitles As String
    ''' <summary>
    ''' Starts False, and while False SrNo_Assign gives the row-number column zero width.
    ''' </summary>
    Dim i_bln_SrNo As Boolean

#Region "  Wrapped Initialization"
    ''' <summary>
    ''' Adding to the container ties this control's disposal to the container's.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Setting a view reloads the items from it at once.
    ''' </summary>
    Property DataSourceView() As DataView
        Get
            DataSourceView = i_dv_Datasource
        End Get
        Set(ByVal Value As DataView)
            i_dv_Datasource = Value
            DataSource_AssignView()
        End Set
    End Property

    ''' <summary>
    ''' Setting a table, or Nothing, reloads the items at once.
    ''' </summary>
    Property DataSource() As DataTable
        Get
            DataSource = i_dt_Datasource
        End Get
        Set(ByVal Value As DataTable)
            i_dt_Datasource = Value
            DataSource_Assign()
        End Set
    End Property

    ''' <summary>
    ''' Comma-separated table column names in display order; setting it clears all items, so
    ''' reassign the data afterwards.
    ''' </summary>
    Property ColumnNames() As String
        Get
            ColumnNames = i_str_ColumnNames
        End Get
        Set(ByVal Value As String)
            i_str_ColumnNames = Value
            ColumnNames_Assign()
        End Set
    End Property

    ''' <summary>
    ''' Comma-separated pixel widths paired by position with ColumnNames; each entry must be numeric
    ''' for CInt.
    ''' </summary>
    Property ColumnWidths() As String
        Get
            ColumnWidths = i_str_ColumnWidths
        End Get
        Set(ByVal Value As String)
            i_str_ColumnWidths = Value
            ColumnWidths_Assign()
        End Set
    End Property

    ''' <summary>
    ''' Comma-separated header texts paired by position with ColumnNames; the names stay the keys
    ''' for data lookup.
    ''' </summary>
    Property ColumnTitles() As String
        Get
            ColumnTitles = i_str_ColumnTitles
        End Get
        Set(ByVal Value As String)
            i_str_ColumnTitles = Value
            ColumnTitles_Assign()
        End Set
    End Property
#End Region

#Region "SrNo_Assign() - Assigning Sr. No."
    ''' <summary>
    ''' Only in list mode (CheckBoxes off): ensures a first column for the row numbers the Assign
    ''' methods put in each item's text. It adds the column only when none exist, so callers run it
    ''' right after Clear to make it column 0.
    ''' </summary>
    Private Sub SrNo_Assign()
        If Not CheckBoxes Then
            If Columns.Count = 0 Then
                Columns.Add("Sr. No.", 50, HorizontalAlignment.Left)
            End If
            If Not i_bln_SrNo Then
                ' Zero width hides the numbers but keeps column 0 occupied, so named columns still
                ' start at index 1.
                Columns(0).Width = 0
            Else
                Columns(0).Width = 50
            End If
        End If
    End Sub
#End Region

#Region "DataSource_Assign() - Assigning Data Table to Grid"
    ''' <summary>
    ''' Loads the table into items along one of four paths, chosen by CheckBoxes and by whether
    ''' ColumnNames is blank.
    ''' </summary>
    Private Sub DataSource_Assign()
        Dim i_int_Column, i_int_Row As Integer
        Dim i_int_DefaultColWidth As Integer
        i_int_DefaultColWidth = 100

        If Not IsNothing(i_dt_Datasource) Then
            If Not CheckBoxes Then
                ' Named mode keeps the columns built by ColumnNames_Assign and clears only items;
                ' each name must exist in the table, or the row lookup throws.
                If Not Trim(i_str_ColumnNames) = "" Then
                    Me.Items.Clear()
                    ' Item text is the 1-based row number shown under Sr. No., e.g. three rows
                    ' give items 1, 2 and 3; the next loop indexes these items from 0.
                    For i_int_Row = 1 To i_dt_Datasource.Rows.Count
                        Me.Items.Add(i_int_Row)
                    Next i_int_Row
                    For i_int_Row = 0 To i_dt_Datasource.Rows.Count - 1
                        ' Subitems follow name order, filling columns 1, 2 and so on; line feeds
                        ' become spaces so each cell stays on one line.
                        For i_int_Column = 0 To i_str_ColumnName.Length - 1
                            If Not IsDBNull(i_dt_Datasource.Rows(i_int_Row).Item(Trim(i_str_ColumnName(i_int_Column)))) Then
                                Me.Items(i_int_Row).SubItems.Add(Replace(CStr(i_dt_Datasource.Rows(i_int_Row).Item(Trim(i_str_ColumnName(i_int_Column)))), Chr(10), " "))
                            Else
                                ' An empty subitem for DBNull keeps later values under the right
                                ' headers.
                                Me.Items(i_int_Row).SubItems.Add("")
                            End If
                        Next i_int_Column
                    Next i_int_Row
                Else
                    ' Without names, the columns are rebuilt from the table: row number first,
                    ' then every table column at 100 px under its own name; stored titles and
                    ' widths are not applied.
                    Me.Clear()
                    Me.SrNo_Assign()
                    For i_int_Column = 0 To i_dt_Datasource.Columns.Count - 1
                        Me.Columns.Add(i_dt_Datasource.Columns.Item(i_int_Column).ColumnName, i_int_DefaultColWidth, HorizontalAlignment.Left)
                    Next i_int_Column
                    For i_int_Row = 1 To i_dt_Datasource.Rows.Count
                        Me.Items.Add(i_int_Row)
                    Next i_int_Row
                    For i_int_Row = 0 To i_dt_Datasource.Rows.Count - 1
                        For i_int_Column = 0 To i_dt_Datasource.Columns.Count - 1
                            If Not IsDBNull(i_dt_Datasource.Rows(i_int_Row).Item(i_int_Column)) Then
                                Me.Items(i_int_Row).SubItems.Add(CStr(i_dt_Datasource.Rows(i_int_Row).Item(i_int_Column)))
                            Else
                                Me.Items(i_int_Row).SubItems.Add("")
                            End If
                        Next i_int_Column
                    Next i_int_Row
                End If
            Else
                ' In checkbox mode there is no row-number column: the first named value becomes
                ' the item text beside the checkbox.
                If Not Trim(i_str_ColumnNames) = "" Then
                    Me.Items.Clear()
                    For i_int_Row = 0 To i_dt_Datasource.Rows.Count - 1
                        If Not IsDBNull(i_dt_Datasource.Rows(i_int_Row).Item(Trim(i_str_ColumnName(0)))) Then
                            Me.Items.Add(Replace(CStr(i_dt_Datasource.Rows(i_int_Row).Item(Trim(i_str_ColumnName(0)))), Chr(10), " "))
                        Else
                            Me.Items.Add("")
                        End If
                    Next i_int_Row
                    For i_int_Row = 0 To i_dt_Datasource.Rows.Count - 1
                        ' Starts at 1 because name 0 already supplied the item text.
                        For i_int_Column = 1 To i_str_ColumnName.Length - 1
                            If Not IsDBNull(i_dt_Datasource.Rows(i_int_Row).Item(Trim(i_str_ColumnName(i_int_Column)))) Then
                                Me.Items(i_int_Row).SubItems.Add(Replace(CStr(i_dt_Datasource.Rows(i_int_Row).Item(Trim(i_str_ColumnName(i_int_Column)))), Chr(10), " "))
                            Else
                                Me.Items(i_int_Row).SubItems.Add("")
                            End If
                        Next i_int_Column
                    Next i_int_Row
                Else
                    ' Unnamed checkbox mode: columns come from the table and table column 0 fills
                    ' the item text.
                    Me.Clear()
                    For i_int_Column = 0 To i_dt_Datasource.Columns.Count - 1
                        Me.Columns.Add(i_dt_Datasource.Columns.Item(i_int_Column).ColumnName, i_int_DefaultColWidth, HorizontalAlignment.Left)
                    Next i_int_Column
                    For i_int_Row = 0 To i_dt_Datasource.Rows.Count - 1
                        If Not IsDBNull(i_dt_Datasource.Rows(i_int_Row).Item(0)) Then
                            Me.Items.Add(Replace(CStr(i_dt_Datasource.Rows(i_int_Row).Item(0)), Chr(10), " "))
                        Else
                            Me.Items.Add("")
                        End If
                    Next i_int_Row
                    For i_int_Row = 0 To i_dt_Datasource.Rows.Count - 1
                        For i_int_Column = 1 To i_dt_Datasource.Columns.Count - 1
                            If Not IsDBNull(i_dt_Datasource.Rows(i_int_Row).Item(i_int_Column)) Then
                                Me.Items(i_int_Row).SubItems.Add(CStr(i_dt_Datasource.Rows(i_int_Row).Item(i_int_Column)))
                            Else
                                Me.Items(i_int_Row).SubItems.Add("")
                            End If
                        Next i_int_Column
                    Next i_int_Row
                End If
            End If
        Else
            ' A Nothing table empties the rows but keeps the columns.
            Me.Items.Clear()
        End If

        ' Each load ends with the first row selected when there is one.
        If Me.Items.Count > 0 Then Me.Items.Item(0).Selected = True
    End Sub
#End Region

#Region "DataSourceView_Assign() - Assigning Data View to Grid"
    ''' <summary>
    ''' Same four paths as DataSource_Assign, but rows come through the view: only rows passing its
    ''' filter, in its sort order, while headers come from its underlying Table.
    ''' </summary>
    Private Sub DataSource_AssignView()
        Dim i_int_Column, i_int_Row As Integer
        Dim i_int_DefaultColWidth As Integer
        i_int_DefaultColWidth = 100

        If Not IsNothing(i_dv_Datasource) Then
            If Not CheckBoxes Then
                If Not Trim(i_str_ColumnNames) = "" Then
                    Me.Items.Clear()
                    ' Numbers count visible rows, e.g. a view filtered to 2 of 5 rows gives items
                    ' 1 and 2 whatever their table positions.
                    For i_int_Row = 1 To i_dv_Datasource.Count
                        Me.Items.Add(i_int_Row)
                    Next i_int_Row
                    For i_int_Row = 0 To i_dv_Datasource.Count - 1
                        For i_int_Column = 0 To i_str_ColumnName.Length - 1
                            If Not IsDBNull(i_dv_Datasource.Item(i_int_Row).Item(Trim(i_str_ColumnName(i_int_Column)))) Then
                                Me.Items(i_int_Row).SubItems.Add(Replace(CStr(i_dv_Datasource.Item(i_int_Row).Item(Trim(i_str_ColumnName(i_int_Column)))), Chr(10), " "))
                            Else
                                Me.Items(i_int_Row).SubItems.Add("")
                            End If
                        Next i_int_Column
                    Next i_int_Row
                Else
                    Me.Clear()
                    Me.SrNo_Assign()
                    For i_int_Column = 0 To i_dv_Datasource.Table.Columns.Count - 1
                        Me.Columns.Add(i_dv_Datasource.Table.Columns.Item(i_int_Column).ColumnName, i_int_DefaultColWidth, HorizontalAlignment.Left)
                    Next i_int_Column
                    For i_int_Row = 1 To i_dv_Datasource.Count
                        Me.Items.Add(i_int_Row)
                    Next i_int_Row
                    For i_int_Row = 0 To i_dv_Datasource.Count - 1
                        For i_int_Column = 0 To i_dv_Datasource.Table.Columns.Count - 1
                            If Not IsDBNull(i_dv_Datasource.Item(i_int_Row).Item(i_int_Column)) Then
                                Me.Items(i_int_Row).SubItems.Add(CStr(i_dv_Datasource.Item(i_int_Row).Item(i_int_Column)))
                            Else
                                Me.Items(i_int_Row).SubItems.Add("")
                            End If
                        Next i_int_Column
                    Next i_int_Row
                End If
            Else
                If Not Trim(i_str_ColumnNames) = "" Then
                    Me.Items.Clear()
                    For i_int_Row = 0 To i_dv_Datasource.Count - 1
                        If Not IsDBNull(i_dv_Datasource.Item(i_int_Row).Item(Trim(i_str_ColumnName(0)))) Then
                            Me.Items.Add(Replace(CStr(i_dv_Datasource.Item(i_int_Row).Item(Trim(i_str_ColumnName(0)))), Chr(10), " "))
                        Else
                            Me.Items.Add("")
                        End If
                    Next i_int_Row
                    For i_int_Row = 0 To i_dv_Datasource.Count - 1
                        For i_int_Column = 1 To i_str_ColumnName.Length - 1
                            If Not IsDBNull(i_dv_Datasource.Item(i_int_Row).Item(Trim(i_str_ColumnName(i_int_Column)))) Then
                                Me.Items(i_int_Row).SubItems.Add(Replace(CStr(i_dv_Datasource.Item(i_int_Row).Item(Trim(i_str_ColumnName(i_int_Column)))), Chr(10), " "))
                            Else
                                Me.Items(i_int_Row).SubItems.Add("")
                            End If
                        Next i_int_Column
                    Next i_int_Row
                Else
                    Me.Clear()
                    For i_int_Column = 0 To i_dv_Datasource.Table.Columns.Count - 1
                        Me.Columns.Add(i_dv_Datasource.Table.Columns.Item(i_int_Column).ColumnName, i_int_DefaultColWidth, HorizontalAlignment.Left)
                    Next i_int_Column
                    For i_int_Row = 0 To i_dv_Datasource.Count - 1
                        If Not IsDBNull(i_dv_Datasource.Item(i_int_Row).Item(0)) Then
                            Me.Items.Add(Replace(CStr(i_dv_Datasource.Item(i_int_Row).Item(0)), Chr(10), " "))
                        Else
                            Me.Items.Add("")
                        End If
                    Next i_int_Row
                    For i_int_Row = 0 To i_dv_Datasource.Count - 1
                        For i_int_Column = 1 To i_dv_Datasource.Table.Columns.Count - 1
                            If Not IsDBNull(i_dv_Datasource.Item(i_int_Row).Item(i_int_Column)) Then
                                Me.Items(i_int_Row).SubItems.Add(CStr(i_dv_Datasource.Item(i_int_Row).Item(i_int_Column)))
                            Else
                                Me.Items(i_int_Row).SubItems.Add("")
                            End If
                        Next i_int_Column
                    Next i_int_Row
                End If
            End If
        Else
            Me.Items.Clear()
        End If

        If Me.Items.Count > 0 Then Me.Items.Item(0).Selected = True
    End Sub
#End Region

#Region "ColumnNames_Assign() - Assigning Column names"
    ''' <summary>
    ''' Rebuilds the headers from scratch: Clear drops every item and column, SrNo_Assign re-adds
    ''' the row-number column, then each name gets a 100 px column, e.g. " Name , Age" gives Sr.
    ''' No., Name, Age in list mode.
    ''' </summary>
    Private Sub ColumnNames_Assign()
        Dim i_int_Column As Integer
        Dim i_int_DefaultColWidth As Integer
        i_int_DefaultColWidth = 100
        Me.Clear()
        SrNo_Assign()
        If Not Trim(i_str_ColumnNames) = "" Then
            ' Split keeps empty entries, so "A,,B" gives three names, one of them blank.
            i_str_ColumnName = Split(i_str_ColumnNames, ",")
            For i_int_Column = 0 To i_str_ColumnName.Length - 1
                Me.Columns.Add(Trim(i_str_ColumnName(i_int_Column)), i_int_DefaultColWidth, HorizontalAlignment.Left)
            Next i_int_Column
        End If
        ' Chaining to titles, which chains to widths, reapplies values set before the names
        ' changed.
        ColumnTitles_Assign()
    End Sub
#End Region

#Region "ColumnTitles_Assign() - Assigning Column titles"
    ''' <summary>
    ''' Renames headers for the shorter of the title and name lists: names "A,B,C" with titles "X,Y"
    ''' give l = 2, so in list mode columns 1 and 2 show X and Y and column 3 keeps C.
    ''' </summary>
    Private Sub ColumnTitles_Assign()
        Dim l, i_int_Column As Integer
        Dim ColTitles() As String
        Dim ColNames() As String
        If Not Trim(i_str_ColumnTitles) = "" And Not Trim(i_str_ColumnNames) = "" Then
            ColTitles = Split(i_str_ColumnTitles, ",")
            ColNames = Split(i_str_ColumnNames, ",")
            If ColTitles.Length < ColNames.Length Then
                l = ColTitles.Length
            Else
                l = ColNames.Length
            End If
            For i_int_Column = 0 To l - 1
                If Not Me.CheckBoxes Then
                    ' The +1 skips the row-number column, which checkbox mode lacks.
                    Me.Columns.Item(i_int_Column + 1).Text = Trim(ColTitles(i_int_Column))
                Else
                    Me.Columns.Item(i_int_Column).Text = Trim(ColTitles(i_int_Column))
                End If
            Next
        End If
        ColumnWidths_Assign()
    End Sub
#End Region

#Region "ColumnWidths_Assign() - Assigning Column Width"
    ''' <summary>
    ''' Sets widths for the shorter of the width and name lists, e.g. widths "60,200" with three
    ''' names size list-mode columns 1 and 2 to 60 and 200 px. A non-numeric entry makes CInt throw
    ''' partway, leaving earlier widths applied.
    ''' </summary>
    Private Sub ColumnWidths_Assign()
        Dim l, i_int_Column As Integer
        Dim ColWidths() As String
        Dim ColNames() As String
        If Not Trim(i_str_ColumnWidths) = "" And Not Trim(i_str_ColumnNames) = "" Then
            ColWidths = Split(i_str_ColumnWidths, ",")
            ColNames = Split(i_str_ColumnNames, ",")
            If ColWidths.Length < ColNames.Length Then
                l = ColWidths.Length
            Else
                l = ColNames.Length
            End If
            For i_int_Column = 0 To l - 1
                If Not Me.CheckBoxes Then
                    Me.Columns.Item(i_int_Column + 1).Width = CInt(Trim(ColWidths(i_int_Column)))
                Else
                    Me.Columns.Item(i_int_Column).Width = CInt(Trim(ColWidths(i_int_Column)))
                End If
            Next
        End If
    End Sub
#End Region

End Class
