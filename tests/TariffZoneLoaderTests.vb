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

    ' A zone row that cannot be read (here one without a description) is shown as a message, and
    ' the list offers no zone in place of the rows read, not an empty zone with a rate of 0.
    <Fact>
    Public Sub AFailedZoneReadIsShownAndNoEmptyZoneIsListed()
        Utilities2.ServerAddress = TestSupport.NewDatabase(
            "create table Tarifzone(TNr integer, Zone real, Bezeichnung text)",
            "insert into Tarifzone values(1, 0.05, 'Nord')",
            "insert into Tarifzone values(2, 0.07, null)")
        ReDim CatalogLoader.Entries(1)
        CatalogLoader.SelectedIndex = 1
        CatalogLoader.Entries(1).Name = "EUR"
        FormDataStore.Parameters(0).mdTarifzone = 0

        ' The message and the dialog itself.
        Assert.Equal(2, ModalAnswerer.Run(Sub() TariffZoneLoader.ShowTariffZoneDialog()))

        Dim dialog = ApplicationHost.GetForms().FFR_Tarifzone
        Assert.Empty(dialog.GetZoneComboBox().Items)
        dialog.Dispose()
    End Sub

    ' A zone table that cannot be read when the dialog is first opened is shown as a message; the
    ' dialog's OK on the empty list then gives the rate of no zone, 0, as with nothing selected.
    <Fact>
    Public Sub OkAfterAFailedFirstReadGivesTheRateOfNoZone()
        Utilities2.ServerAddress = TestSupport.NewDatabase()
        ReDim CatalogLoader.Entries(1)
        CatalogLoader.SelectedIndex = 1
        FormDataStore.Parameters(0).mdTarifzone = 0
        TariffZoneLoader.TariffZones = Nothing
        TariffZoneLoader.HighestZoneIndex = 0
        Dim dialog = ApplicationHost.GetForms().FFR_Tarifzone
        Using answerer As New ModalAnswerer
            ModalAnswerer.WhileShown(dialog, Sub() TariffZoneLoader.ShowTariffZoneDialog(),
                Sub() dialog.GetConfirmButton().PerformClick())
            Assert.Equal(1, answerer.Count)
        End Using
        Assert.Equal(Format(0, TariffZoneFormats.PercentRateFormat), ApplicationHost.GetForms().FIndex.CPTarifzone.Text)
        dialog.Dispose()
    End Sub

End Class
