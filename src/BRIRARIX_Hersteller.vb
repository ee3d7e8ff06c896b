''' <summary>
''' Form handlers that pass saving and detail display on to CALDEFEN_Hersteller and hide, rather
''' than close, the form.
''' </summary>
Public Class BRIRARIX_Hersteller

    Private Sub ConfirmButton_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        CALDEFEN_Hersteller.SaveCurrentManufacturer()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Hide()
    End Sub

    Private Sub ManufacturerComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ManufacturerComboBox.SelectedIndexChanged
        ' Skips the -1 index raised when the selection is cleared.
        If ManufacturerComboBox.SelectedIndex > -1 Then
            CALDEFEN_Hersteller.ShowManufacturerDetails()
        End If
    End Sub
End Class
