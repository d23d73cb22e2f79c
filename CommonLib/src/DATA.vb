''' <summary>
''' Shared helpers that inspect, copy and reshape ADO.NET rows, tables and views, plus one that
''' joins two ArrayLists into an object array. Rows are copied either by column name through
''' ImportRow or by column position through ItemArray, so the destination schema must match in the
''' matching way. Most methods catch exceptions, show the message in a message box and then carry
''' on, so after a failure the caller gets whatever was built so far rather than an exception.
''' </summary>
Public Class DATA
    Public Shared Function GetColumnMaxLength(ByVal dt As DataTable, ByVal ColumnName As String) As Integer
        Dim idx, iMaxLength As Integer
        ' The length is taken after Trim, so padding is ignored: values " ab " and "abcd" give 4,
        ' and an empty table gives 0. A DBNull value makes CStr throw, and nothing here catches
        ' it.
        For idx = 0 To dt.Rows.Count - 1
            If iMaxLength < CStr(dt.Rows(idx).Item(ColumnName)).Trim.Length Then
                iMaxLength = CStr(dt.Rows(idx).Item(ColumnName)).Trim.Length
            End If
        Next
        GetColumnMaxLength = iMaxLength
    End Function

    Public Shared Sub MergeTwoViews(ByVal p_dv_srcView As DataView, ByVal p_dv_destView As DataView)
        'Synopsis : This Function Merge rows into the destination view. Takes two parameters pdvSourceView is a view whose rows to merged into the destination view ie. pdvDestView
        Dim iCount As Integer
        Try
            For iCount = 0 To p_dv_srcView.Count - 1
                ' Only rows visible through the source view's RowFilter and RowStateFilter are
                ' copied, in the view's sort order. ImportRow matches columns by name and keeps
                ' each row's values and RowState.
                p_dv_destView.Table.ImportRow(p_dv_srcView.Item(iCount).Row)
            Next
        Catch ex As Exception
            ' Rows imported before the failure stay in the destination table.
            MsgBox(ex.Message())
        End Try
    End Sub

    Public Shared Function SelectDistinct(ByVal dr() As DataRow, ByVal colname As String) As DataSet
        ' Synopsis : This function returns to the callee the distinct rows after comparing values for colname column entries
        Dim dsdistinctRows As New DataSet
        Dim dtdistinctRowsTable As New DataTable
        Dim isDistinct As Boolean
        Dim iRow, iDistinctRow As Integer
        Try
            If dr.Length > 0 Then
                ' Clone copies only the schema of the rows' table, not its rows. With an empty
                ' array the result holds one table with no columns.
                dtdistinctRowsTable = dr(0).Table.Clone
            End If
            For iRow = 0 To dr.Length - 1
                isDistinct = True

                'Added check to avoid error when no rows exist in dtdistinctRowsTable.
                If IsNothing(dtdistinctRowsTable) = False Then
                    For iDistinctRow = 0 To dtdistinctRowsTable.Rows.Count - 1
                        ' Values are compared as strings, so DBNull and an empty string count as
                        ' equal, and 1 and "1" match. The first row seen for each value is kept:
                        ' values A, B, A give rows A and B in that order. Each row is checked
                        ' against every kept row, so the cost grows with the square of the row
                        ' count.
                        If Convert.ToString(dtdistinctRowsTable.Rows(iDistinctRow).Item(colname)) = Convert.ToString(dr(iRow).Item(colname)) Then
                            isDistinct = False
                            Exit For
                        End If
                    Next
                End If
                If isDistinct = True Then
                    dtdistinctRowsTable.Rows.Add(dr(iRow).ItemArray)
                End If
            Next
            ' The DataSet is new, so the distinct rows are read from its first table.
            dsdistinctRows.Merge(dtdistinctRowsTable)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
        Return dsdistinctRows
    End Function

    Public Shared Function CheckNull(ByVal dr As DataRow) As Boolean
        'Synopsis : This Function checks whether all the columns of the row are null
        Dim iCol As Integer
        Dim bIsNull As Boolean = True
        For iCol = 0 To dr.ItemArray.Length - 1
            ' The loop stops at the first non-DBNull column. An empty string counts as a value
            ' here, unlike in CheckForNullRow.
            If Not IsDBNull(dr.Item(iCol)) Then
                bIsNull = False
                Exit For
            End If
        Next
        CheckNull = bIsNull
    End Function

    Public Shared Function CheckForNullRow(ByVal dr As DataRow) As Boolean
        Dim iCol As Integer
        Dim bIsNull As Boolean = True
        For iCol = 0 To dr.ItemArray.Length - 1
            If Not IsDBNull(dr.Item(iCol)) Then
                ' CStr turns any non-null value into text, so 0 becomes "0" and counts as a value.
                ' Only DBNull values and empty strings leave the row treated as null.
                If CStr(dr.Item(iCol)) <> "" Then
                    bIsNull = False
                    Exit For
                End If
            End If
        Next
        CheckForNullRow = bIsNull
    End Function

    Public Shared Sub MergeTwoTables(ByVal p_dt_srctable As DataTable, ByVal p_dt_desttable As DataTable)
        'Synopsis : This Function Merge rows into the destination table
        Dim iCount As Integer
        Try
            For iCount = 0 To p_dt_srctable.Rows.Count - 1
                ' ImportRow matches columns by name, so source columns that the destination lacks
                ' are dropped.
                p_dt_desttable.ImportRow(p_dt_srctable.Rows(iCount))
            Next
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    Public Shared Sub AddRowsToTable(ByVal dr() As DataRow, ByVal dt As DataTable)
        Dim iCount As Integer
        Try
            For iCount = 0 To dr.Length - 1
                ' ItemArray fills columns by position, not by name, so dt must list its columns in
                ' the same order as the rows' table. Each added row is in the Added state.
                dt.Rows.Add(dr(iCount).ItemArray)
            Next
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    Public Shared Sub AddColumnToTable(ByVal pdtTable As DataTable, ByVal pStrColumnName As String, ByVal pColumnDataType As Type)

        'Syhopsis :This Function Adds the columns to the datatable
        Dim dcColumn As New DataColumn
        With dcColumn
            .ColumnName = pStrColumnName
            .DataType = pColumnDataType
            .DefaultValue = Nothing
        End With
        ' A Nothing table is skipped without notice. A name that already exists in the table makes
        ' Columns.Add throw, and that exception is not caught here.
        If Not IsNothing(pdtTable) Then
            pdtTable.Columns.Add(dcColumn)
        End If
    End Sub

    Public Shared Sub AddColumnToTable(ByVal pdtTable As DataTable, ByVal pStrColumnName As String, ByVal pColumnDataType As Type, ByVal pObjDefaultValue As Object)
        'Syhopsis : This Function Adds the columns to the datatable with default value
        Dim dcColumn As New DataColumn
        With dcColumn
            .ColumnName = pStrColumnName
            .DataType = pColumnDataType
            .DefaultValue = pObjDefaultValue
        End With
        If Not IsNothing(pdtTable) Then
            pdtTable.Columns.Add(dcColumn)
        End If
    End Sub

    ''' <summary>
    ''' Declared without Shared, so unlike the other helpers it is called through a DATA instance.
    ''' Every row gets the same string, converted to the column's type.
    ''' </summary>
    Public Sub AddValuesToColumn(ByVal dt As DataTable, ByVal field As String, ByVal value As String)
        Dim idx As Integer
        Try
            For idx = 0 To dt.Rows.Count - 1
                dt.Rows(idx).Item(field) = value
            Next
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    Public Shared Function MergeArrayLists(ByVal ArrList1 As ArrayList, ByVal ArrList2 As ArrayList) As Object()
        'Synopsis: This function receives two ArrayLists and creates and 
        ' return an object array containing the two array Lists merged vertically
        ' as One array.
        Dim iLoop, iRow, iIndex As Integer
        Dim arrList As New ArrayList
        Dim objArray As Object()
        Try
            ' Example: lists [a, b] and [c] give an array of length 3 holding a, b, c. When
            ' ArrList2 is Nothing the array is a copy of ArrList1, and two empty lists give a
            ' zero-length array.
            iLoop = ArrList1.Count - 1
            iIndex = ArrList1.Count
            If Not IsNothing(ArrList2) Then
                iLoop = ArrList1.Count + ArrList2.Count - 1
            End If
            ReDim objArray(iLoop)
            For iRow = 0 To ArrList1.Count - 1
                objArray(iRow) = ArrList1.Item(iRow)
            Next
            If Not IsNothing(ArrList2) Then
                For iRow = 0 To ArrList2.Count - 1
                    ' iIndex starts at ArrList1.Count, so the second list is placed right after
                    ' the first.
                    objArray(iIndex) = ArrList2.Item(iRow)
                    iIndex = iIndex + 1
                Next
            End If
        Catch ex As Exception
            ' If ArrList1 is Nothing, the message is shown and Nothing is returned.
            MsgBox(ex.Message())
        End Try
        Return objArray
    End Function
End Class
