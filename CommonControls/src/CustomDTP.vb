' Date picker with a checkbox that starts unchecked in short date format. SetValue stands the
' unchecked state in for the date 1/1/1900, and the focus handlers colour the text and show
' StatText on the StatBar panel only while the control has focus.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Public Class CustomDTP
	Dim dat As Date
	Dim s As StatusBarPanel
	Dim str_statustext As String

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		Me.ShowCheckBox = True
		Me.Checked = False
		Me.Format = DateTimePickerFormat.Short
	End Sub

	''' <summary>
	''' Reading gives 1/1/1900 whenever the box is unchecked. Writing that same date only unchecks
	''' the box and keeps the old Value, so the placeholder survives a round trip.
	''' </summary>
	Public Overloads Property SetValue() As DateTime
		Get
			If Checked Then
				Return Value
			Else
				dat = "1/1/1900"
				Return dat
			End If
		End Get
		Set(ByVal Value As DateTime)
			If Date.Equals(Value, CDate("1/1/1900")) Then
				Checked = False
			Else
				Checked = True
				Me.Value = Value
			End If
		End Set
	End Property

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

	Private Sub CustomDTP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
		Try
			SendKeys.Send("{HOME}+{END}") 'Selects entire string
			Me.ForeColor = Color.DarkBlue
			If Not IsNothing(Me.StatBar) Then
				StatBar.Text = str_statustext
			End If
		Catch ex As Exception
			Throw
		End Try
	End Sub

	Private Sub CustomDTP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
		Try
			If Not IsNothing(Me.StatBar) Then
				' Clears what the GotFocus handler wrote into the same panel.
				StatBar.Text = ""
			End If
			Me.ForeColor = Color.Black
		Catch ex As Exception
			Throw
		End Try
	End Sub
End Class
