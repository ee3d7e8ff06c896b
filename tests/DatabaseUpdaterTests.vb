' The tariff values of the open project read per record (what loading the tariffs calls) and
' written per record (what saving a plant calls): the statements are hidden SQL, so the first
' record's statement fails.
Public Class DatabaseUpdaterTests

    Private Shared Sub SetUp()
        StringTable.LoadTextTables()
        FormTextLoader.StepCounter = 1
        Utilities2.TimeText = NewDatabase()
        FormDataStore.State.ActiveRunId = 7
        CashflowLoader.RecordCount = 3
        ReDim CashflowLoader.Records(3)
        For i = 1 To 3
            CashflowLoader.Records(i).IsSeasonal = True
            ReDim CashflowLoader.Records(i).Tranches(1)
        Next
    End Sub

    ' A failed read is shown once; the later records are not read over the closed connection.
    <Fact>
    Public Sub AFailedReadIsShownOnceNotAgainForEachLaterRecord()
        SetUp()
        Assert.Equal(1, ModalAnswerer.Run(Sub() DatabaseUpdater.SyncRatesFromDatabase()))
    End Sub

    ' A failed write releases the project with its two messages once; the later records are not
    ' written over the closed connection.
    <Fact>
    Public Sub AFailedWriteIsShownOnceNotAgainForEachLaterRecord()
        SetUp()
        FormDataStore.State.IsValid = True
        Assert.Equal(2, ModalAnswerer.Run(Sub() DatabaseUpdater.UpsertRecord(7)))
        Assert.False(FormDataStore.State.IsValid)
    End Sub

End Class
