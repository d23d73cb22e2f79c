' Writes metric unit captions onto the meter setup form's labels and ties two text boxes' enabled
' state to two radio buttons. The captions come from unit(), which reads ROCCommon.RocUsUnit and
' common.Product. The radio handlers run on each CheckedChanged event.
Partial Public Class frmMeterSetUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when ROCCommon.RocUsUnit is False; when it is True, the labels keep whatever text
    ''' they already had.
    ''' </summary>
    Private Sub unit()
        If ROCCommon.RocUsUnit = False Then
            ' The two branches differ only in Label71, Label73, Label74 and Label94: "FB107" gets
            ' km3/Day and Pulses/m3, and any other product gets Tonnes/Day and Pulses/Cf.
            If common.Product = "FB107" Then
                Label11.Text = "kPa"
                Label12.Text = "Deg C"
                Label13.Text = "Millimeters"
                Label14.Text = "Millimeters"
                lblFlowCutoff.Text = "kPa"
                Label22.Text = "kpa"
                Label23.Text = "kPa"
                Label24.Text = "kPa"
                Label25.Text = "M/Sec2"
                Label34.Text = "kPa"
                Label35.Text = "Deg C"
                Label37.Text = "Meters"
                Label26.Text = "Deg C"
                Label29.Text = "Deg C"
                Label63.Text = "CP"
                Label71.Text = "km3/Day"
                Label73.Text = "km3/Day"
                Label74.Text = "km3/Day"
                Label94.Text = "Pulses/m3"
            Else
                Label11.Text = "kPa"
                Label12.Text = "Deg C"
                Label13.Text = "Millimeters"
                Label14.Text = "Millimeters"
                lblFlowCutoff.Text = "kPa"
                Label22.Text = "kpa"
                Label23.Text = "kPa"
                Label24.Text = "kPa"
                Label25.Text = "M/Sec2"
                Label34.Text = "kPa"
                Label35.Text = "Deg C"
                Label37.Text = "Meters"
                Label26.Text = "Deg C"
                Label29.Text = "Deg C"
                Label63.Text = "CP"
                Label71.Text = "Tonnes/Day"
                Label73.Text = "Tonnes/Day"
                Label74.Text = "Tonnes/Day"
                Label94.Text = "Pulses/Cf"
            End If
        End If
    End Sub

    ''' <summary>
    ''' T15 is editable exactly when R3_2_0 is unchecked, so unchecking R3_2_0 re-enables it.
    ''' </summary>
    Private Sub R3_2_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R3_2_0.CheckedChanged
        If R3_2_0.Checked = True Then
            T15.Enabled = False
        Else
            T15.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' T22 follows the same rule, disabled while R4_5_0 is checked and enabled otherwise.
    ''' </summary>
    Private Sub R4_5_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R4_5_0.CheckedChanged
        If R4_5_0.Checked = True Then
            T22.Enabled = False
        Else
            T22.Enabled = True
        End If
    End Sub

End Class
