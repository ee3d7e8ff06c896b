Public Class FProxy

    Private Sub OnConnectClick(sender As Object, e As EventArgs) Handles __n6d41e500f24c1540a0edef7f.Click
        ProxySettings.TestAndSaveProxy(True)
    End Sub

    Private Sub OnCancelClick(sender As Object, e As EventArgs) Handles __n8cc4c359f65683e45838a8af.Click
        ProxySettings.CancelProxyDialog()
    End Sub

    Private Sub OnTestClick(sender As Object, e As EventArgs) Handles __nb365894119e3c2a7a532acea.Click
        ProxySettings.TestAndSaveProxy(False)
    End Sub

    Private Sub OnSavePasswordChanged(sender As Object, e As EventArgs) Handles __n6251caf7a40d844e6e843166.CheckedChanged
        __n7cdcd27bd96f0f6057133860.Visible = __n6251caf7a40d844e6e843166.Checked
    End Sub

End Class
