''' <summary>
''' A toolbar that highlights the button under the mouse by raising its ImageIndex by one, so each
''' button's highlighted image must sit right after its normal one in the image list. m_LastButton
''' tracks the raised button. Hover raises one, moving onto another button lowers the old one and
''' raises the new, and leaving lowers it and resets the field to -1. Exceptions in these handlers
''' are caught and ignored.
''' </summary>
Public Class CoolToolBar
    Inherits System.Windows.Forms.ToolBar

    ''' <summary>
    ''' -1 means no button is currently raised.
    ''' </summary>
    Private m_LastButton As Integer

    Public Sub New()
        m_LastButton = -1
    End Sub

    Private Sub coolToolbar_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        Dim intIndex As Integer
        ' Assumes at least one button and equal-width buttons laid out from the toolbar's left
        ' edge. Example: mouse X 80 within the toolbar and width 24 give Int(80/24) = 3.
        intIndex = Int(Me.PointToClient(MousePosition).X / Buttons(0).Rectangle.Width)
        m_LastButton = intIndex
        Try
            If intIndex >= 0 And intIndex < Buttons.Count Then
                Buttons(intIndex).ImageIndex = Buttons(intIndex).ImageIndex + 1
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CoolToolBar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Dim intIndex As Integer
        intIndex = m_LastButton
        Try
            If intIndex >= 0 And intIndex < Buttons.Count Then
                Buttons(intIndex).ImageIndex = Buttons(intIndex).ImageIndex - 1
            End If
            Me.Refresh()
            m_LastButton = -1
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CoolToolBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim intIndex As Integer
        ' Uses the same equal-width division as the hover handler to find the button under the
        ' pointer.
        intIndex = Int(Me.PointToClient(MousePosition).X / Buttons(0).Rectangle.Width)

        Try
            If intIndex >= 0 And intIndex < Buttons.Count And m_LastButton <> intIndex Then
                Buttons(m_LastButton).ImageIndex = Buttons(m_LastButton).ImageIndex - 1
                Buttons(intIndex).ImageIndex = Buttons(intIndex).ImageIndex + 1
                m_LastButton = intIndex
                Me.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
