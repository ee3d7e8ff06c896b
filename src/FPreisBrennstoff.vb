Public Class FPreisBrennstoff

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        PriceTable.SaveEditedValues()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim index As Integer = CInt(ApplicationHost.GetForms().Hauptform.ListView1.SelectedItems(0).SubItems(10).Text)
        PriceTable.LoadRecordForEdit(PriceTable.Records(index).Id)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Hide()
    End Sub

End Class
