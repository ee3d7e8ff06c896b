Public Class FWaermespeicher

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        HeatStorageService.SaveStorageEditorValues()
    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub TemplateButton_Click(sender As Object, e As EventArgs) Handles TemplateButton.Click
        StorageDialogHelper.ShowStorageDialog()
    End Sub

    Private Sub CapacityTextBoxes_TextChanged(sender As Object, e As EventArgs) Handles GetTextBox4.TextChanged, GetTextBox6.TextChanged
        HeatStorageService.UpdateStorageDifference()
    End Sub

End Class
