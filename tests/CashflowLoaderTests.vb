' The yearly tariff and subsidy schedule (BuildSchedule) built from records as Load reads them:
' one tranche with a rate of 0.10 per kWh, open bands, no texts.
Public Class CashflowLoaderTests

    Private Shared Function Record(inflation As Double, startYear As Integer) As CashflowLoader.LoanRecord
        Dim r As New CashflowLoader.LoanRecord With {
            .Labels = New String(5) {}, .Descriptions = New String(5) {},
            .Inflation = inflation, .StartYear = startYear, .Category = 1, .Kind = 1,
            .LastPeriod = 99,
            .Term1 = 8760, .Term2 = 8760, .Term3 = 8760, .TrancheCount = 1}
        For i = 0 To 5
            r.Descriptions(i) = String.Empty
        Next
        ReDim r.Tranches(1)
        r.Tranches(1).UpperRate = 99999
        r.Tranches(1).Factor = 0.1
        Return r
    End Function

    <Fact>
    Public Sub RatesEscalateFromTheirStartYearAndFirstAndLastYearsAreProrated()
        Utilities2.StatusCode = 3
        ReDim FormDataStore.Parameters(3)
        FormDataStore.SelectedYear = Year(Now)
        FormDataStore.HourOffset = 5000
        CatalogLoader.Entries = {New CatalogLoader.CatalogEntry With {.Name = "", .Unit = ""}}
        CatalogLoader.SelectedIndex = 0
        Dim y0 = FormDataStore.SelectedYear
        CashflowLoader.RecordCount = 5
        ReDim CashflowLoader.Records(5)
        ' 1: escalated once a year since two years before the start year.
        CashflowLoader.Records(1) = Record(1.02, y0 - 2)
        CashflowLoader.Records(1).Amount = 8760
        ' 2: flat, after its last period (year 2) the premium of 0.05 replaces the rate.
        CashflowLoader.Records(2) = Record(1, y0)
        CashflowLoader.Records(2).LastPeriod = 1
        CashflowLoader.Records(2).Premium = 0.05
        ' 3: retro escalation, two steps a year plus one for each review hour the start passed:
        ' 2 + 2 + 1 (5000 > 4344, not > 8000).
        CashflowLoader.Records(3) = Record(1.01, y0 - 2)
        CashflowLoader.Records(3).UsesRetro = True
        CashflowLoader.Records(3).ReviewA = 4344
        CashflowLoader.Records(3).ReviewB = 8000
        ' 4: indexed by 2 % a year from the start year.
        CashflowLoader.Records(4) = Record(1, y0)
        CashflowLoader.Records(4).Indexation = 0.02
        ' 5: a grid-charge record, left out while grid charging is chosen.
        CashflowLoader.Records(5) = Record(1, y0)
        CashflowLoader.Records(5).Kind = 8
        FormDataStore.Parameters(0).UseGridCharge = True

        CashflowLoader.BuildSchedule()

        Dim s = CashflowLoader.Schedule
        Assert.Equal(5, CashflowLoader.ScheduleLength)
        For y = 1 To 3
            Assert.Equal(0.1 * 1.02 ^ 2, s(1, y).Tranches(1).Factors(0), 9)
            Assert.Equal(0.1 * 1.02 ^ 4, s(1, y).Tranches(1).Factors(3), 9)
            Assert.Equal(0.1 * 1.01 ^ 5, s(3, y).Tranches(1).Factors(0), 9)
            Assert.Equal(0.1 * 1.02 ^ (y - 1), s(4, y).Tranches(1).Factors(0), 9)
            Assert.Equal(8760, s(1, y).Count)
        Next
        Assert.Equal(0.1, s(2, 2).Tranches(1).Factors(0), 9)
        Assert.Equal(0.05, s(2, 3).Tranches(1).Factors(0), 9)
        Assert.True(s(2, 2).Marks(0))
        Assert.False(s(2, 3).Marks(0))
        ' The amount of the part years: hours 5000 to 8760, then the 4999 hours before 5000.
        Assert.Equal(3761L, s(1, 1).Amount)
        Assert.Equal(8760L, s(1, 2).Amount)
        Assert.Equal(4999L, s(1, 3).Amount)
        Assert.Equal(0, s(5, 1).TrancheCount)
        Assert.Equal(0, s(5, 1).Index)
    End Sub

End Class
