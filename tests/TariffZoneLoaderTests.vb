Public Class TariffZoneLoaderTests

    <Fact>
    Public Sub DialogListsTheZonesOfTheTable()
        Utilities2.ServerAddress = TestSupport.NewDatabase(
            "create table Tarifzone(TNr integer, Zone real, Bezeichnung text)",
            "insert into Tarifzone values(1, 0.05, 'Nord')",
            "insert into Tarifzone values(2, 0.07, 'Sued')")
        ReDim CatalogLoader.Entries(1)
        CatalogLoader.SelectedIndex = 1
        CatalogLoader.Entries(1).Name = "EUR"
        FormDataStore.Parameters(0).mdTarifzone = 2

        ModalAnswerer.Run(Sub() TariffZoneLoader.ShowTariffZoneDialog())

        Assert.Equal(2, TariffZoneLoader.HighestZoneIndex)
        Assert.Equal(2, TariffZoneLoader.TariffZones(2).Number)
        Assert.Equal(0.07, TariffZoneLoader.TariffZones(2).Rate)
        Assert.Equal("Sued", TariffZoneLoader.TariffZones(2).Description)
        Dim combo = ApplicationHost.GetForms().FFR_Tarifzone.GetZoneComboBox()
        Assert.Equal(2, combo.Items.Count)
        Assert.Equal(1, combo.SelectedIndex)
        Assert.StartsWith("2", CStr(combo.Items(1)))
    End Sub

End Class
