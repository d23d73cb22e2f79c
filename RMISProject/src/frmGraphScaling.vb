''' <summary>
''' Dialog for the axis scaling of the chart on frmGraph. On load it copies the chart's current X
''' and Y value-scale settings into its controls. The axis combo shows only the chosen axis's Auto
''' box and panel, and a checked Auto box disables that panel. OK writes every setting back to the
''' chart, stores the X division in frmGraph.DivisonGap, redraws through fillGraph and closes.
''' Cancel closes without touching the chart.
''' </summary>
Public Class frmGraphScaling

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cmbAxis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAxis.SelectedIndexChanged
        ' The first combo item means the X axis (chkXAuto, Panel2) and the second the Y axis
        ' (chkYAuto, Panel1); any other text leaves visibility as it was.
        If cmbAxis.Text = cmbAxis.Items(0) Then
            Me.chkXAuto.Visible = True
            Me.Panel2.Visible = True
            Me.chkYAuto.Visible = False
            Me.Panel1.Visible = False
        ElseIf cmbAxis.Text = cmbAxis.Items(1) Then
            Me.chkYAuto.Visible = True
            Me.Panel1.Visible = True
            Me.chkXAuto.Visible = False
            Me.Panel2.Visible = False
        End If
    End Sub

    Private Sub frmGraphScaling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The X axis contributes only its Auto flag and major division, while the Y axis also
        ' supplies minimum, maximum and minor division.
        cmbAxis.Text = cmbAxis.Items(0)
        With frmGraph.AxMSChart1.Plot
            chkXAuto.Checked = .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Auto
            chkYAuto.Checked = .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Auto
            txtDivison.Text = .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.MajorDivision
            txtmin.Text = .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Minimum
            txtmax.Text = .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Maximum
            txtmid.Text = .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.MinorDivision
            txtmad.Text = .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision
        End With
    End Sub

    Private Sub chkXAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkXAuto.CheckedChanged
        ' With Auto on, the manual entries cannot be edited, though OK still writes their values
        ' to the chart.
        If chkXAuto.Checked = True Then
            Panel2.Enabled = False
        Else
            Panel2.Enabled = True
        End If
    End Sub

    Private Sub chkYAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkYAuto.CheckedChanged
        If chkYAuto.Checked = True Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With frmGraph.AxMSChart1.Plot
            ' The Auto flags are written first and the text boxes are then converted implicitly,
            ' so a non-numeric entry throws partway and leaves the earlier settings applied with
            ' the dialog still open.
            .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Auto = chkXAuto.Checked
            .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Auto = chkYAuto.Checked
            .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.MajorDivision = txtDivison.Text
            .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Minimum = txtmin.Text
            .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Maximum = txtmax.Text
            .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.MinorDivision = txtmid.Text
            .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision = txtmad.Text
        End With
        ' This is set before fillGraph so the redraw uses the new X division.
        frmGraph.DivisonGap = txtDivison.Text
        frmGraph.fillGraph()
        Me.Close()
    End Sub
End Class
