Public Class DistrictHeatingDialog

    Private Sub CommissioningComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CommissioningComboBox.SelectedIndexChanged
        Select Case CommissioningComboBox.SelectedIndex
            Case 0
                CommissioningDatePicker.Enabled = False
                Call CALDEFEN_Fernwaermeanbindung.SetCostFieldEnabled(True)
            Case 1
                CommissioningDatePicker.Enabled = True
                Call CALDEFEN_Fernwaermeanbindung.SetCostFieldEnabled(True)
            Case 2, 3
                CommissioningDatePicker.Enabled = False
                Call CALDEFEN_Fernwaermeanbindung.SetCostFieldEnabled(False)
            Case 4
                CommissioningDatePicker.Enabled = True
                Call CALDEFEN_Fernwaermeanbindung.SetCostFieldEnabled(False)
        End Select
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        CALDEFEN_Fernwaermeanbindung.AddConnection(CInt(PlantNumberLabel.Text), True)
    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

End Class
