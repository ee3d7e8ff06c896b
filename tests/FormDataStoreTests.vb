Public Class FormDataStoreTests

    ' The start hour of the analysis (first hour of the start day in a 365-day year) splits the
    ' first and last year; 1 January must give 1, the value every "full year" branch tests for.
    <Fact>
    Public Sub StartHourIsTheFirstHourOfTheStartDay()
        Dim picker = ApplicationHost.GetForms().Hauptform.dateTimePicker1
        picker.Value = New Date(2025, 1, 1)
        FormDataStore.ComputeHourOffset()
        Assert.Equal(1, FormDataStore.HourOffset)
        picker.Value = New Date(2025, 1, 2)
        FormDataStore.ComputeHourOffset()
        Assert.Equal(25, FormDataStore.HourOffset)
        picker.Value = New Date(2025, 7, 1)
        FormDataStore.ComputeHourOffset()
        Assert.Equal(Utilities2.GetMonthEndHour(6) + 1, FormDataStore.HourOffset)
        picker.Value = New Date(2025, 12, 31)
        FormDataStore.ComputeHourOffset()
        Assert.Equal(8760 - 23, FormDataStore.HourOffset)
    End Sub

    ' Saving a plant's price records (hidden SQL, so the first statement fails) releases the
    ' project with its two messages once; the later records are not written over the closed
    ' connection.
    <Fact>
    Public Sub AFailedPriceRecordSaveIsShownOnce()
        FormTextLoader.StepCounter = 1
        Utilities2.TimeText = NewDatabase()
        PriceTable.RecordCount = 3
        ReDim PriceTable.Records(3)
        FormDataStore.State.IsValid = True
        Assert.Equal(2, ModalAnswerer.Run(Sub() FormDataStore.SaveResultRows(1)))
        Assert.False(FormDataStore.State.IsValid)
    End Sub

End Class
