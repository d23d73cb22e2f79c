Partial Class TimePicker15
    Inherits System.Windows.Forms.DateTimePicker

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.CalendarFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalendarForeColor = System.Drawing.Color.Black
        Me.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.CalendarTrailingForeColor = System.Drawing.Color.White
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CustomFormat = "hh:mm tt"
        Me.ShowUpDown = True
        Me.Size = New System.Drawing.Size(150, 22)
        Me.Value = New Date(2004, 3, 12, 13, 0, 0, 65)

    End Sub

End Class
