Public Class FHilfsrechner_Verbrauch

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ConsumptionActions.TransferConsumptionResult()
    End Sub

    Private Sub Input_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelComboBox.SelectedIndexChanged, ValueTextBox.TextChanged, SecondValueTextBox.TextChanged
        ConsumptionActions.ShowConsumptionResult()
    End Sub

    Friend Function GetFuelComboBox() As System.Windows.Forms.ComboBox
        Return FuelComboBox
    End Function

    Friend Function GetResultTextBox() As System.Windows.Forms.TextBox
        Return ResultTextBox
    End Function

    Friend Function GetResultUnitLabel() As System.Windows.Forms.Label
        Return ResultUnitLabel
    End Function

    Friend Function GetSecondValueTextBox() As System.Windows.Forms.TextBox
        Return SecondValueTextBox
    End Function

    Friend Function GetValueTextBox() As System.Windows.Forms.TextBox
        Return ValueTextBox
    End Function

End Class
