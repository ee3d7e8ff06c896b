Public Class FProjektwerte_Remote

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        PriceEditor.ApplyPriceDialog()
        Me.Hide()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Hide()
    End Sub

    Private Sub TakeFirstValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TakeTotalButton.Click
        StoredTotalTextBox.Text = RemoteTotalTextBox.Text
    End Sub

    Private Sub TakeSecondValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TakeDiscountButton.Click
        StoredDiscountTextBox.Text = RemoteDiscountTextBox.Text
    End Sub

End Class
