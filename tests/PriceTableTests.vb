Public Class PriceTableTests

    ' The fuel prices per kWh of each year, which the boilers' hourly costs read from Shares(year),
    ' and their weighted mean in Shares(0).
    <Fact>
    Public Sub FuelPricesEscalatePerYearAndTheMeanWeighsThePartYears()
        Utilities2.StatusCode = 3
        FormDataStore.SelectedYear = Year(Now)
        ReDim PriceTable.Records(1)
        PriceTable.Records(1).Prices = {80}            ' per unit of fuel
        PriceTable.Records(1).Factor = 10              ' kWh per unit
        PriceTable.Records(1).InterestRate = 0.05      ' yearly price rise
        PriceTable.Records(0).Prices = {0}
        PriceTable.Records(0).Factor = 1

        FormDataStore.HourOffset = 1
        PriceTable.ComputeSchedules()
        Dim r = PriceTable.Records(1)
        Assert.Equal(8, r.Shares(1), 9)
        Assert.Equal(8 * 1.05, r.Shares(2), 9)
        Assert.Equal(80 * 1.05 ^ 2, r.Prices(3), 9)
        Assert.Equal(8 * (1 + 1.05 + 1.05 ^ 2) / 3, r.Shares(0), 9)

        ' From 1 July: the first and the last year weigh 4416 and 4344 hours and make one year.
        FormDataStore.HourOffset = 4345
        PriceTable.ComputeSchedules()
        r = PriceTable.Records(1)
        Assert.Equal((8 * 4416 / 8760 + 8 * 1.05 + 8 * 1.05 ^ 2 * 4344 / 8760) / 2, r.Shares(0), 9)
        ' A start year after the current one escalates year 1 already.
        FormDataStore.SelectedYear = Year(Now) + 1
        PriceTable.ComputeSchedules()
        Assert.Equal(8 * 1.05, PriceTable.Records(1).Shares(1), 9)
    End Sub

    ' A price database that cannot be opened is shown once, and the records stay as they were: no
    ' details, schedules or ratios are built on records that were not read.
    <Fact>
    Public Sub AnUnreadablePriceDatabaseIsShownAndNothingIsBuiltOnIt()
        StringTable.LoadTextTables()
        FormTextLoader.StepCounter = 1
        Utilities2.ServerAddress = "Data Source=" & IO.Path.Combine(IO.Path.GetTempPath(), "no such folder", "prices.db")
        Utilities2.TimeText = NewDatabase()
        PriceTable.RecordCount = 0
        PriceTable.Records = Nothing
        Assert.Equal(1, ModalAnswerer.Run(Sub() PriceTable.LoadRecords()))
        Assert.Null(PriceTable.Records)
    End Sub

    ' The project's price details are read per record (hidden SQL, so the first read fails): the
    ' failure is shown once, not again for each later record over the closed connection.
    <Fact>
    Public Sub AFailedDetailReadIsShownOnceNotAgainForEachLaterRecord()
        StringTable.LoadTextTables()
        Utilities2.TimeText = NewDatabase()
        FormDataStore.State.ActiveRunId = 7
        PriceTable.RecordCount = 3
        ReDim PriceTable.Records(3)
        Assert.Equal(1, ModalAnswerer.Run(Sub() PriceTable.LoadRecordDetails()))
    End Sub

    ' With every loaded set hidden the main list is rebuilt empty, with its columns.
    <Fact>
    Public Sub AListOfHiddenSetsIsBuiltEmpty()
        PlantDialogWorld.SetUp()
        For i = 1 To PriceTable.RecordCount
            PriceTable.Records(i).IsVisible = False
        Next
        PriceTable.PopulateListView()
        Dim list = ApplicationHost.GetForms().Hauptform.ListView1
        Assert.Equal(11, list.Columns.Count)
        Assert.Empty(list.Items)
    End Sub

End Class
