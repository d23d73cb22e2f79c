Imports MSChart20Lib

Public Class frmBarGraphScaling

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cmbAxis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAxis.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Hidden chkXAuto and txtDivison still receive the X-axis values, so OK writes the X scale
    ''' back unchanged.
    ''' </summary>
    Private Sub frmBarGraphScaling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Throws if cmbAxis has no items. The designer adds only "Y-Axis".
        cmbAxis.Text = cmbAxis.Items.Item(0)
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
    ''' dialog then stays open with the earlier lines already applied.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With frmBarGraph.AxMSChart1.Plot
            .Axis(VtChAxisId.VtChAxisIdX).ValueScale.Auto = chkXAuto.Checked
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Auto = chkYAuto.Checked
            ' CShort rounds halves to even, so "2.5" gives 2 and "3.5" gives 4.
            .Axis(VtChAxisId.VtChAxisIdX).ValueScale.MajorDivision = CShort(txtDivison.Text)
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Minimum = CDbl(txtmin.Text)
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = CDbl(txtmax.Text)
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.MinorDivision = CShort(txtmid.Text)
            .Axis(VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision = CShort(txtmad.Text)
        End With
        Me.Close()
    End Sub
End Class
