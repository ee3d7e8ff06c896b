Public Class FFR_Tarifzone

    Private Sub ConfirmButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
        TariffZoneLoader.ApplySelectedZoneRate()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Hide()
    End Sub

    Friend Function GetCloseButton() As System.Windows.Forms.Button
        Return CloseButton
    End Function

    Friend Function GetConfirmButton() As System.Windows.Forms.Button
        Return ConfirmButton
    End Function

    Friend Function GetInfoLabel() As System.Windows.Forms.Label
        Return InfoLabel
    End Function

    Friend Function GetZoneComboBox() As System.Windows.Forms.ComboBox
        Return ZoneComboBox
    End Function

    Friend Function GetZoneLabel() As System.Windows.Forms.Label
        Return ZoneLabel
    End Function
End Class
