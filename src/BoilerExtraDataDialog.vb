Public Class BoilerExtraDataDialog

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Me.Hide()
    End Sub

End Class
