' Grid that selects the whole row when a cell is clicked. While focused, it shows StatText on
' StatBar. Its sizing helpers work on the first table style only. AddBlankRows pads the bound data
' with empty rows up to m_int_minimumrows and rebinds. ReplaceDataValue rewrites matching cell
' text in the bound table. RemoveBlankRows and CheckNull together remove rows whose every field is
' DBNull.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Public Class Datagrid

	Dim s As StatusBarPanel
	Dim str_statustext As String
	''' <summary>
	''' Row count that AddBlankRows pads up to. Each ResizeColumn call made while the vertical
	''' scrollbar shows lowers it by one.
	''' </summary>
	Dim m_int_minimumrows As Int32
	Dim dv As DataView
	Dim dt As DataTable
	Dim m_sht_mod As Int16
	Dim m_bln_DSAssigned As Boolean

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

	''' <summary>
	''' A mouse-up over a cell makes that cell current and selects its row. Hits on headers or empty
	''' space change nothing.
	''' </summary>
	Private Sub Datagrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
		Try
			Dim pt As Point = New Point(e.X, e.Y)
			Dim hti As System.Windows.Forms.DataGrid.HitTestInfo = HitTest(pt)
			If hti.Type = System.Windows.Forms.DataGrid.HitTestType.Cell Then
				CurrentCell = New DataGridCell(hti.Row, hti.Column)
				Me.Select(hti.Row)
			End If
		Catch ex As Exception
			Throw
		End Try

	End Sub

	''' <summary>
	''' Edits the table in place. After each removal it restarts from index 0, because a removal
	''' shifts the later rows. Example: rows blank, data, blank take three passes. The last pass
	''' reaches the final row without a match and stops.
	''' </summary>
	Private Function RemoveBlankRows(ByVal dt As DataTable, ByVal p_str_column As String) As DataTable
		Dim interRow As Int32
		Dim flgRemoved As Boolean = True

		Do While flgRemoved = True
			If dt.Rows.Count = 0 Then
				flgRemoved = False
			Else
				For interRow = 0 To dt.Rows.Count - 1

					If CheckNull(dt.Rows(interRow)) Then
						dt.Rows.Remove(dt.Rows(interRow))
						flgRemoved = True
						Exit For
					ElseIf interRow = dt.Rows.Count - 1 Then
						flgRemoved = False
						Exit For
					End If

				Next
			End If

		Loop

		Return dt
    End Function
    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim hti As System.Windows.Forms.DataGrid.HitTestInfo
        Try
            hti = Me.HitTest(New Point(e.X, e.Y))
            If hti.Type = System.Windows.Forms.DataGrid.HitTestType.ColumnResize Then

            End If
            MyBase.OnMouseMove(e)
        Catch ex As Exception
            Throw
        End Try

    End Sub

	''' <summary>
	''' Exposes the protected scrollbar so helpers can read it through a grid passed in as an
	''' argument.
	''' </summary>
	Public ReadOnly Property VerticalScrollBarVisible() As Boolean
		Get
			Return Me.VertScrollBar.Visible
		End Get
	End Property

	Private Sub Datagrid_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataSourceChanged
		Try
        Catch ex As Exception
            Throw
        End Try
	End Sub
	''' <summary>
	''' Makes null cells in every column of every table style show as empty text.
	''' </summary>
	Private Sub SetNullText(ByVal grd As Datagrid)
        Dim i As Integer
		Dim j As Integer

        For j = 0 To grd.TableStyles.Count - 1
            For i = 0 To grd.TableStyles(j).GridColumnStyles.Count - 1
                grd.TableStyles(j).GridColumnStyles(i).NullText = ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' Stretches the last column of the first table style that has a non-zero width, so the columns
    ''' fill the client width less the scrollbar and 4 pixels. Example: client width 500 with no
    ''' scrollbar gives z 496. A row header of 40 and columns of 100, 150 and 0 give 290. Column 1
    ''' is the target; without it the total is 140, so it becomes 356. If every width is zero,
    ''' column 0 is the target.
    ''' </summary>
    Private Sub ResizeColumn(ByVal grd As Datagrid)
        Dim rowHeaderWidth As Integer
        Try
            Dim dt As New DataTable
            Dim x As Integer
            Dim y As Short
            Dim z As Integer
            Dim siVertLeft As Integer

            siVertLeft = CInt(IIf( _
                grd.VerticalScrollBarVisible, SystemInformation.VerticalScrollBarWidth, 0))
            z = grd.ClientSize.Width - siVertLeft - 4

            'Temp workaround for when table contains too many rows so 
            'that the horiz scrollbar shows up rather than the vertical
            'Reason:  maybe I don't correctly subtract the width of
            'the vertical scrollbar.
            If grd.VerticalScrollBarVisible Then
                m_int_minimumrows = m_int_minimumrows - 1
            End If

            If grd.TableStyles.Count > 0 Then
                y = grd.TableStyles(0).GridColumnStyles.Count
                Dim sh_temp As Short = 0

                rowHeaderWidth = grd.TableStyles(0).RowHeaderWidth
                'Get total of the widths of all cells in a column header.
                For x = 0 To y - 1
                    rowHeaderWidth = rowHeaderWidth + _
                        grd.TableStyles(0).GridColumnStyles(x).Width
                Next
                'Get last gcolStyle.Width!=0

                For x = y - 1 To 0 Step -1
                    If grd.TableStyles(0).GridColumnStyles(x).Width <> 0 Then
                        sh_temp = CShort(x)
                        Exit For
                    End If
                Next
                'Use Width of last column header that has a non zero width
                '(ignore columns that shouldn't be displayed).
                'Leave the stretched column's own width out of the total.
                If y > 0 Then
                    rowHeaderWidth = rowHeaderWidth - _
                        grd.TableStyles(0).GridColumnStyles(sh_temp).Width
                End If

                ' Only ever widens. If the other columns already reach z, nothing changes.
                If rowHeaderWidth < z Then
                    grd.TableStyles(0).GridColumnStyles(sh_temp).Width = _
                        z - rowHeaderWidth
                End If
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

	''' <summary>
	''' Splits the width to the right of the row header evenly. The last column takes the remainder
	''' so the widths add up exactly. Example: width 404 with cells starting at 40 gives 360. Seven
	''' columns get 51 each and the last gets 54.
	''' </summary>
	Public Sub SizeEqually(ByVal grd As Datagrid)
		Try
			Dim rowHeaderWidth As Integer
			Dim j As Integer
			Dim i As Integer
			Dim columncount As Integer
			Dim clientwidth As Integer

			rowHeaderWidth = grd.GetCellBounds(0, 0).X
			columncount = CShort(grd.TableStyles(0).GridColumnStyles.Count)
			If grd.TableStyles(0) Is Nothing Then
				Exit Sub
			End If
			clientwidth = grd.Size.Width - rowHeaderWidth - 4
			For i = 0 To columncount - 2
				grd.TableStyles(0).GridColumnStyles(i).Width = clientwidth \ columncount

			Next
			grd.TableStyles(0).GridColumnStyles(columncount - 1).Width = clientwidth - (columncount - 1) * (clientwidth \ columncount)
		Catch ex As Exception
			Throw
		End Try
	End Sub

	''' <summary>
	''' A DataTable source is padded in place. A DataView source is copied: its rows are taken with
	''' the view's filter and sort, and the grid is bound to that copy, leaving the view's table
	''' untouched. Example: 3 rows with a minimum of 10 adds 7 rows.
	''' </summary>
	Public Sub AddBlankRows(ByVal grd As Datagrid)
        Dim rowcount As Integer
        Dim i As Integer
        Dim row As DataRow
		Try

			If TypeOf grd.DataSource Is DataTable Then
				dt = grd.DataSource
				rowcount = dt.Rows.Count
			ElseIf TypeOf grd.DataSource Is DataView Then
				dv = grd.DataSource
				rowcount = dv.Count
				dt = dv.Table.Clone


				Dim dr() As DataRow = dv.Table.Select(dv.RowFilter, dv.Sort)
				For i = 0 To dr.Length - 1
					dt.Rows.Add(dr(i).ItemArray)
				Next

			ElseIf IsNothing(grd.DataSource) Then
				DataSource = Nothing
				m_bln_DSAssigned = False
				Exit Sub
			End If

			If m_int_minimumrows > rowcount Then
				For i = 0 To (m_int_minimumrows - rowcount) - 1
					' A new row holds column defaults, which are DBNull unless a default is set,
					' so CheckNull counts it as blank. Its ItemArray is added rather than the row
					' itself, because the row belongs to the clone, not to dt.
					row = CType(dt.Clone.NewRow, DataRow)
					dt.Rows.Add(row.ItemArray)
				Next i
			End If
			DataSource = dt
			m_bln_DSAssigned = False
		Catch ex As Exception
			Throw
		End Try

	End Sub

	Public Property StatText() As String
		Get
			Return str_statustext
		End Get
		Set(ByVal Value As String)
			str_statustext = Value
		End Set
	End Property
	Public Property StatBar() As StatusBarPanel
		Get
			Return s
		End Get
		Set(ByVal Value As StatusBarPanel)
			s = Value
		End Set
	End Property
	''' <summary>
	''' Same focus colouring and status text as the date picker, without selecting text.
	''' </summary>
	Private Sub Datagrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
		Try
			Me.ForeColor = Color.DarkBlue
			If Not IsNothing(Me.StatBar) Then
				StatBar.Text = str_statustext
			End If
		Catch ex As Exception
			Throw
		End Try

	End Sub
	Private Sub Datagrid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
		Try
			If Not IsNothing(Me.StatBar) Then
				StatBar.Text = ""
			End If
			Me.ForeColor = Color.Black
		Catch ex As Exception
			Throw
		End Try

	End Sub

	''' <summary>
	''' Compares each cell's string form with from_value and writes to_value on an exact match.
	''' DBNull cells are skipped. With a DataView source, it edits the underlying table, including
	''' rows the filter hides, and then binds that table directly in place of the view. With any
	''' other source, an empty table is bound.
	''' </summary>
	Public Sub ReplaceDataValue(ByVal from_value As String, ByVal to_value As String)
		Dim table As New DataTable
		Dim view As New DataView

		If TypeOf Me.DataSource Is DataTable Then
			table = Me.DataSource
		ElseIf TypeOf Me.DataSource Is DataView Then
			view = Me.DataSource
			table = view.Table
		End If

		Dim rowindex As Integer
		Dim columnindex As Integer
		For rowindex = 0 To table.Rows.Count - 1
			For columnindex = 0 To table.Columns.Count - 1
				If Not IsDBNull(table.Rows(rowindex)(columnindex)) AndAlso CStr(table.Rows(rowindex)(columnindex)) = from_value Then
					table.Rows(rowindex)(columnindex) = to_value
				End If
			Next

		Next

		Me.DataSource = table
	End Sub

	Private Sub Datagrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick


	End Sub

	''' <summary>
	''' Returns True when every field is DBNull, and also when the row has no fields.
	''' </summary>
	Private Function CheckNull(ByVal dr As DataRow) As Boolean

		Dim index As Integer
		Dim ok As Boolean = True

		For index = 0 To dr.ItemArray.Length - 1
			If Not IsDBNull(dr(index)) Then
				ok = False
				Exit For
			End If
		Next

		Return ok

    End Function
End Class
