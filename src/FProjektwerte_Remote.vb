Public Class FProjektwerte_Remote

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        PriceEditor.ApplyPriceDialog()
        Me.Hide()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Hide()
    End Sub

    Private Sub TakeFirstValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nb712d8d0eef270f374a4c6c8.Click
        __nc2e812ac7d6492f8ae0ceadd.Text = __n13d86d8f7fdb29974f13d66c.Text
    End Sub

    Private Sub TakeSecondValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nc0e6ec16658453403b4a0021.Click
        __n659e277d4aff614a8b3cb85b.Text = __n435cbce7189940693e288a72.Text
    End Sub

End Class
