''' <summary>
''' Backs a details dialog. OK passes control to WarmwasserDialog.ApplyWarmwasserDetails, while
''' Cancel only hides the form and keeps the instance and its values. Moving TrackBar1 sets its
''' tooltip to the value plus a StringTable2 suffix and shows the formatted value in ValueLabel.
''' </summary>
Public Class FWarmwasser_Details

    Private Sub TSruecksetzen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        WarmwasserDialog.ApplyWarmwasserDetails()
    End Sub

    Private Sub Abbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Hide()
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
    End Sub
    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Me.ValueTooltip.SetToolTip(Me.TrackBar1, CStr(Me.TrackBar1.Value) & StringTable2.chy(643529929))
        Me.ValueLabel.Text = (Format(Me.TrackBar1.Value, StringTable2.chy(643529923)))
    End Sub
End Class
