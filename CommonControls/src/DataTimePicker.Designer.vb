Partial Public Class DataTimePicker
    Inherits System.Windows.Forms.DateTimePicker

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CalendarFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalendarForeColor = System.Drawing.Color.Black
        Me.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(224, Byte), CType(237, Byte), CType(245, Byte))
        Me.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(60, Byte), CType(155, Byte), CType(213, Byte))
        Me.CalendarTrailingForeColor = System.Drawing.Color.Silver
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Size = New System.Drawing.Size(150, 23)
        Me.Value = New Date(2004, 3, 12, 13, 57, 26, 562)

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
