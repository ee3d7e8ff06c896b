Public Class FProxy

    Private Sub OnConnectClick(sender As Object, e As EventArgs) Handles ConnectButton.Click
        ProxySettings.TestAndSaveProxy(True)
    End Sub

    Private Sub OnCancelClick(sender As Object, e As EventArgs) Handles CancelBtn.Click
        ProxySettings.CancelProxyDialog()
    End Sub

    Private Sub OnTestClick(sender As Object, e As EventArgs) Handles TestButton.Click
        ProxySettings.TestAndSaveProxy(False)
    End Sub

    Private Sub OnSavePasswordChanged(sender As Object, e As EventArgs) Handles SavePasswordCheckBox.CheckedChanged
        SavePasswordHintLabel.Visible = SavePasswordCheckBox.Checked
    End Sub

End Class
