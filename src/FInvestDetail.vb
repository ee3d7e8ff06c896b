Public Class FInvestDetail

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        MaintenanceListModule.SaveCostDialogInput()
    End Sub

End Class
