Public Class BRIRARIX_Waermepumpe

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        CALDEFEN_Waermepumpe.SavePumpFromForm()
    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub DetailsButton_Click(sender As Object, e As EventArgs) Handles DetailsButton.Click
        BRIRARIX_Waermepumpe_Details.ShowDialog()
    End Sub

    Private Sub ManufacturerButton_Click(sender As Object, e As EventArgs) Handles ManufacturerButton.Click
        CALDEFEN_Hersteller.PopulateManufacturerComboBox()
        CALDEFEN_Waermepumpe.ShowManufacturerName()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        TextBox26.Enabled = ComboBox2.SelectedIndex <> 0
    End Sub

    Private Sub Lists_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView10.SelectedIndexChanged, ListView8.SelectedIndexChanged
        CALDEFEN_Waermepumpe.UpdateListButtons()
    End Sub

    Private Sub CostItemEditButton_Click(sender As Object, e As EventArgs) Handles CostItemEditButton.Click
        MaintenanceListModule.ShowMaintenanceDialog(1, False, ListView10.SelectedIndices(0) + 1)
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        MaintenanceListModule.RemoveCostItem(CLng(ListView10.SelectedItems(0).SubItems(2).Text))
        CALDEFEN_Waermepumpe.UpdateListButtons()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        MaintenanceListModule.ShowMaintenanceDialog(2, False, ListView8.SelectedIndices(0) + 1)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        MaintenanceListModule.RemoveHourItem(CLng(ListView8.SelectedItems(0).SubItems(4).Text))
        CALDEFEN_Waermepumpe.UpdateListButtons()
    End Sub

End Class
