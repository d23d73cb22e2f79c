' Lets the user edit the axis scaling of the bar chart on frmBarGraph. On load it copies the
' chart's current X and Y scale settings into checkboxes and text boxes. On OK it parses every
' field first and only then writes the values back to the chart. The two forms share the chart
' through the frmBarGraph default instance.
Imports MSChart20Lib

Public Class frmBarGraphScaling

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cmbAxis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAxis.SelectedIndexChanged

    End Sub

    Private Sub frmBarGraphScaling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items.Item(0) throws if the combo box has no items.
        cmbAxis.Text = cmbAxis.Items.Item(0)
        ' The X axis supplies only its major division. The Y axis supplies its minimum, maximum,
        ' minor and major divisions.
        With frmBarGraph.AxMSChart1.Plot
            chkXAuto.Checked = .Axis(VtChAxisId.VtChAxisIdX).ValueScale.Auto
            chkYAuto.Checked = .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Auto
            txtDivison.Text = .Axis(VtChAxisId.VtChAxisIdX).ValueScale.MajorDivision
            txtmin.Text = .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Minimum
            txtmax.Text = .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum
            txtmid.Text = .Axis(VtChAxisId.VtChAxisIdY).ValueScale.MinorDivision
            txtmad.Text = .Axis(VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision
        End With
    End Sub

    Private Sub chkXAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkXAuto.CheckedChanged

    End Sub

    Private Sub chkYAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkYAuto.CheckedChanged

    End Sub

    ''' <summary>
    ''' CDbl and CShort throw on empty or non-numeric text, and CShort also throws above 32767. The
    ''' dialog then stays open with no axis setting applied.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' CShort rounds fractional text to the nearest even integer, so "12.6" becomes 13 and
        ' "12.5" becomes 12.
        Dim xMajor, yMinorDiv, yMajorDiv As Short
        Dim yMin, yMax As Double
        ' Parsing all five fields before touching the chart means one bad entry leaves every axis
        ' setting unchanged.
        Try
            xMajor = CShort(txtDivison.Text)
            yMin = CDbl(txtmin.Text)
            yMax = CDbl(txtmax.Text)
            yMinorDiv = CShort(txtmid.Text)
            yMajorDiv = CShort(txtmad.Text)
        Catch ex As InvalidCastException
            MsgBox("Enter valid numbers for the scale values.")
            Exit Sub
        Catch ex As OverflowException
            MsgBox("Enter valid numbers for the scale values.")
            Exit Sub
        End Try
        With frmBarGraph.AxMSChart1.Plot
            .Axis(VtChAxisId.VtChAxisIdX).ValueScale.Auto = chkXAuto.Checked
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Auto = chkYAuto.Checked
            ' The explicit scale values are written whatever the Auto checkboxes say.
            .Axis(VtChAxisId.VtChAxisIdX).ValueScale.MajorDivision = xMajor
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Minimum = yMin
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = yMax
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.MinorDivision = yMinorDiv
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision = yMajorDiv
        End With
        ' This line is reached only after all seven chart properties have been assigned.
        Me.Close()
    End Sub
End Class
