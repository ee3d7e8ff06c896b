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

    ' A plant's schedule mode (0, 1 or 2) is shown on the main window when the plant is loaded and
    ' read back from it when it is saved: each mode comes back as it was, also after a plant with
    ' another mode was shown. The plant list's reload stops at its hidden SQL with a message.
    <Fact>
    Public Sub ScheduleModeComesBackAsItWasLoaded()
        CalculationWorld.SetUp()
        StringTable.LoadTextTables()
        With FormDataStore.Parameters(0)
            .BoilerLevel1 = 1 : .BoilerLevel3 = 1 : .BoilerLevel5 = 1
            .ElectricityFactor = 1
        End With
        Utilities2.ServerAddress = NewDatabase()
        ReDim CALDEFEN_Anlagen.PlantKinds(13)
        CALDEFEN_Anlagen.PlantKinds(13).hersteller_liste = {New CALDEFEN_Hersteller.herstellertyp With {.name = "Maker"}}
        CALDEFEN_Waermepumpe.PumpCount = 0 : CashflowLoader.RecordCount = 0
        ApplicationHost.GetForms().Hauptform.CheckBox5.Checked = True
        For Each mode In {2, 0, 1, 0}
            FormDataStore.Parameters(0).ScheduleMode = mode
            ModalAnswerer.Run(Sub() FormDataStore.LoadFormFields())
            FormDataStore.Parameters(0).ScheduleMode = -1
            FormDataStore.ReadFormOptions()
            Assert.Equal(mode, FormDataStore.Parameters(0).ScheduleMode)
        Next
    End Sub

End Class
