Public Class DistrictHeatingDialog

    Private Sub __n78ceffe687589b498037db67_SelectedIndexChanged(sender As Object, e As EventArgs) Handles __n78ceffe687589b498037db67.SelectedIndexChanged
        Select Case __n78ceffe687589b498037db67.SelectedIndex
            Case 0
                __nf7556547e93a93b7b6f2c005.Enabled = False
                Call CALDEFEN_Fernwaermeanbindung.SetCostFieldEnabled(True)
            Case 1
                __nf7556547e93a93b7b6f2c005.Enabled = True
                Call CALDEFEN_Fernwaermeanbindung.SetCostFieldEnabled(True)
            Case 2, 3
                __nf7556547e93a93b7b6f2c005.Enabled = False
                Call CALDEFEN_Fernwaermeanbindung.SetCostFieldEnabled(False)
            Case 4
                __nf7556547e93a93b7b6f2c005.Enabled = True
                Call CALDEFEN_Fernwaermeanbindung.SetCostFieldEnabled(False)
        End Select
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        CALDEFEN_Fernwaermeanbindung.AddConnection(CInt(__nd4aedda12578dd1bead73694.Text), True)
    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

End Class
