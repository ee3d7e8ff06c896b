Public Class FPreisBrennstoffDetails

    Private Sub PriceTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceTrackBar1.ValueChanged
        PriceLabel1.Text = Format(PriceTrackBar1.Value / 100, "0.00")
    End Sub

    Private Sub PriceTrackBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceTrackBar2.ValueChanged
        PriceLabel2.Text = Format(PriceTrackBar2.Value / 100, "0.00")
    End Sub

    Private Sub PriceTrackBar3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceTrackBar3.ValueChanged
        PriceLabel3.Text = Format(PriceTrackBar3.Value / 100, "0.00")
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        FuelPriceDialogActions.SaveFuelPriceDetails()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Hide()
    End Sub

End Class
