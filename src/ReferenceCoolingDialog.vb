Public Class ReferenceCoolingDialog

    Private Sub __nc5eae36cadb7bac4b3f266ab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles __nc5eae36cadb7bac4b3f266ab.SelectedIndexChanged
        Select Case __nc5eae36cadb7bac4b3f266ab.SelectedIndex
            Case 0
                __n8917f82a49bcea46049bd24f.Enabled = False
                Call CALDEFEN_Referenz_Kaelte.SetRefrigerationPriceEnabled(True)
            Case 1
                __n8917f82a49bcea46049bd24f.Enabled = True
                Call CALDEFEN_Referenz_Kaelte.SetRefrigerationPriceEnabled(True)
            Case 2, 3
                __n8917f82a49bcea46049bd24f.Enabled = False
                Call CALDEFEN_Referenz_Kaelte.SetRefrigerationPriceEnabled(False)
            Case 4
                __n8917f82a49bcea46049bd24f.Enabled = True
                Call CALDEFEN_Referenz_Kaelte.SetRefrigerationPriceEnabled(False)
        End Select
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        CALDEFEN_Referenz_Kaelte.SaveRefrigerationToPlant(CInt(__n7da1456c0f56bc840c5c5ecf.Text), True)
    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

End Class
