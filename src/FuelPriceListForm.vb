Public Class FuelPriceListForm

    Private Sub FuelPriceListForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
    End Sub

    Private Sub FillList()
        ListView1.Items.Clear()
        If ListView1.Columns.Count = 0 Then
            ListView1.Columns.Add(String.Empty)
            ListView1.Columns.Add("Min")
            ListView1.Columns.Add("Max")
            ListView1.Columns.Add("Typ")
        End If
        For i As Integer = 1 To PriceTable.RecordCount
            With ListView1.Items.Add(PriceTable.Records(i).Names(FormTextLoader.StepCounter))
                .SubItems.Add(Format(PriceTable.Records(i).Minimum, "0.00"))
                .SubItems.Add(Format(PriceTable.Records(i).Maximum, "0.00"))
                .SubItems.Add(Format(PriceTable.Records(i).Typical, "0.00"))
            End With
        Next
    End Sub

    Private Sub DetailsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailsButton.Click, ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        FuelPriceDialogActions.ShowFuelPriceDetails()
        FillList()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Hide()
    End Sub

End Class
