Public Class FuelPriceDialogActionsTests

    <Fact>
    Public Sub FirstRowEditsTheFirstRecord()
        ReDim PriceTable.Records(2)
        PriceTable.RecordCount = 2
        PriceTable.Records(1).Minimum = 1.25 : PriceTable.Records(1).Maximum = 2.5 : PriceTable.Records(1).Typical = 2
        PriceTable.Records(2).Minimum = 3 : PriceTable.Records(2).Maximum = 4 : PriceTable.Records(2).Typical = 3.5
        StringResources.InitErrorCodes()
        Dim list = ApplicationHost.GetForms().FuelPriceListForm.ListView1
        Dim handle = list.Handle
        list.Items.Clear()
        list.Items.Add("Gas")
        list.Items.Add("Oel")
        list.Items(0).Selected = True

        ModalAnswerer.Run(Sub() FuelPriceDialogActions.ShowFuelPriceDetails())
        Dim details = ApplicationHost.GetForms().FPreisBrennstoffDetails
        Assert.Equal(125, details.PriceTrackBar1.Value)
        Assert.Equal(250, details.PriceTrackBar2.Value)

        details.PriceTrackBar1.Value = 150
        FuelPriceDialogActions.SaveFuelPriceDetails()
        Assert.Equal(1.5, PriceTable.Records(1).Minimum)
        Assert.Equal(0, PriceTable.Records(0).Minimum)
        Assert.Equal(3, PriceTable.Records(2).Minimum)
    End Sub

End Class
