' Grid column that takes a colour from each cell's own value, read as an ARGB integer, and paints
' the cell's background and text in it. StatText and StatBar only store what they are given.
Imports System.Windows.Forms
Imports System.Drawing

Public Class DataGridColoredTextBoxColumn
	Inherits DataGridTextBoxColumn
	Dim s As StatusBarPanel
	Dim str_statustext As String

	Protected Overloads Overrides Sub Paint( _
		   ByVal g As Graphics, ByVal bounds As _
		   Rectangle, ByVal source As CurrencyManager, _
		   ByVal rowNum As Integer, _
		   ByVal backBrush As Brush, _
		   ByVal foreBrush As Brush, _
		   ByVal alignToRight As Boolean)

		Dim createdBack As Brush = Nothing
		Dim createdFore As Brush = Nothing
		Try
			Dim o As Object = GetColumnValueAtRow(source, rowNum)
			If o Is Nothing Then

			Else

				' Both gradient ends are the same colour, so the fill is flat. The text shares
				' that colour. If CInt fails on a non-numeric value, the error is swallowed and
				' the caller's brushes are used.
				createdBack = New Drawing2D.LinearGradientBrush(bounds, Color.FromArgb(CInt(o)), Color.FromArgb(CInt(o)), 3)
				backBrush = createdBack
				createdFore = New SolidBrush(Color.FromArgb(CInt(o)))
				foreBrush = createdFore

			End If
		Catch ex As Exception

		Finally
			' The nested Finally disposes only the brushes made here, even if base painting
			' throws.
			Try
				MyBase.Paint(g, bounds, source, rowNum, backBrush, foreBrush, alignToRight)
			Finally
				If Not createdBack Is Nothing Then createdBack.Dispose()
				If Not createdFore Is Nothing Then createdFore.Dispose()
			End Try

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

End Class
